' Sets up two pile input grids on the form, moves values between them and the data objects, and
' picks which pile panel is shown. One is a 12-column grid of pile tip ground values kept in a
' Shiji_Joken; the other is an 11-column grid of pile head dimensions kept in a Kui_Tob_Data. Each
' grid has three routines: one lays it out, one clears it and writes one row per pile, and one
' parses the cells back with Val. Two of the read-back routines count rows by their non-blank row
' headers, so rows must be numbered before those reads. Mk_Grid_Kui_Area chooses the pile panel
' and group title from the pile type and calculation method radio buttons.
Option Compare Text
Option Explicit On
Imports GARDENIA_CNS.GardeniaCons
'
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts filled rows from the top and stops at the first row whose column 0 is empty, so a gap
    ''' ends the count. Rows 0 to 2 filled and row 3 empty gives 3, even if row 5 holds a value. A
    ''' grid with every row filled returns Rows.Count.
    ''' </summary>
    Private Function Get_Grid_Kzi_num(ByVal Grid As GARDENIA_GRID) As Integer
        Dim kuinum, i As Integer
        kuinum = 0
        For i = 0 To Grid.Rows.Count - 1
            ' Under VB comparison rules an unset cell value compares equal to the empty string, so
            ' a cell that was never written also ends the count.
            If Grid.Rows(i).Cells(0).Value <> "" Then
            Else
                Return (kuinum)
            End If
            kuinum = kuinum + 1
        Next
        Return (kuinum)
    End Function
    ''' <summary>
    ''' Hides every row, then shows rows 0 to kuinum-1 and numbers their headers 1 to kuinum. kuinum
    ''' must not exceed RowCount, or the second loop indexes past the last row. The header numbers
    ''' matter because Get_Grid_kuiSntn_Data and Get_Grid_kuitou_Data count rows by them.
    ''' </summary>
    Private Sub Set_Grid_Kzi_Row_Visible(ByVal Grid As GARDENIA_GRID, ByVal kuinum As Integer, ByVal kzh As Kozai_Haichi)
        Dim i As Integer
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Visible = False
        Next
        For i = 0 To kuinum - 1
            Grid.Rows(i).Visible = True
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
        Next
    End Sub

    ''' <summary>
    ''' Lays out the 12-column pile tip grid with 30 fixed rows, per-column headers, display formats
    ''' and help texts. It then sizes the control so only a corner of the grid is visible at once.
    ''' </summary>
    Private Sub Set_Grid_KuiSntn(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Dim gridkosao, gridhabaDefault, gridhabaAdd As Single
        '
        Grid.BorderStyle = Windows.Forms.BorderStyle.None
        Grid.GARDENIA_LineMenuFlag = False
        '
        Grid.Set_GridofRowCount_TxtAll(12)
        '
        '   画面表示行数は30行にする。
        '
        Grid.RowCount = 30 '
        '   行追加、削除、行サイズの変更を不可とする。
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        '   ヘッダーの幅を固定にする
        Grid.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        '   行ヘッダー位置
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '   列ヘッダー位置
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '   ヘッダーの高さを設定する
        Grid.ColumnHeadersHeight = 70
        '   行番号(Rowheader)の幅設定
        Grid.RowHeadersWidth = 50
        '   列幅の設定(列=変数)
        gridkosao = Grid.ColumnHeadersHeight
        ' gridkosao starts from the column header height and gridhabaDefault from the row header
        ' width. The loops below add column widths and row heights to these to give the control
        ' size.
        gridhabaDefault = Grid.RowHeadersWidth
        '-------------------------------------------------------------------------
        '   列幅Widthの設定
        Grid.Columns(0).Width = 110
        Grid.Columns(1).Width = 110
        Grid.Columns(2).Width = 110
        Grid.Columns(3).Width = 110
        Grid.Columns(4).Width = 110
        Grid.Columns(5).Width = 110
        Grid.Columns(6).Width = 110
        Grid.Columns(7).Width = 110
        Grid.Columns(8).Width = 110
        Grid.Columns(9).Width = 110
        Grid.Columns(10).Width = 110
        Grid.Columns(11).Width = 110
        '-------------------------------------------------------------------------
        For i = 0 To 2
            '   列幅の初期設定
            gridhabaDefault = gridhabaDefault + Grid.Columns(i).Width
        Next
        '-------------------------------------------------------------------------
        '   行高さHeightの設定
        For i = 0 To 4
            ' Only the first five rows get a height and are counted, so the control is 70 + 5×21 =
            ' 175 pixels high and shows five rows at a time.
            Grid.Rows(i).Height = 21
            gridkosao = gridkosao + Grid.Rows(i).Height
        Next
        '-------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------------------
        '   列幅の設定(列=変数)
        gridhabaAdd = 17.0!
        '------------------------------------------------------------------------------------------------------------------
        gridhabaDefault = gridhabaDefault + gridhabaAdd
        ' Width is 50 + 3×110 + 17 = 397 pixels, which covers the row headers and the first three
        ' columns; the other nine columns lie outside that width.
        Grid.Width = CInt(gridhabaDefault)
        Grid.Height = CInt(gridkosao)
        '-------------------------------------------------------------------------
        'タイトルの設定

        Grid.TopLeftHeaderCell.Value = "No"
        '-------------------------------------------------------------------------
        'タイトル１
        Grid.Columns(0).HeaderCell.Value = "杭先端位置でのN値"
        '-------------------------------------------------------------------------

        'タイトル２
        Grid.Columns(1).HeaderCell.Value = "杭先端から4×杭径の範囲内の平均N値"

        'タイトル３
        Grid.Columns(2).HeaderCell.Value = "支持層への換算根入れ/杭径"

        'タイトル４
        Grid.Columns(3).HeaderCell.Value = "先端地盤平均N値"

        'タイトル５
        Grid.Columns(4).HeaderCell.Value = "杭先端位置のN値"

        'タイトル６
        Grid.Columns(5).HeaderCell.Value = "杭先端位置のN値"

        'タイトル７
        Grid.Columns(6).HeaderCell.Value = "一軸圧縮強度"

        'タイトル８
        Grid.Columns(7).HeaderCell.Value = "開端杭の閉塞効力η(閉端杭ではη=1.0)"

        'タイトル９
        Grid.Columns(8).HeaderCell.Value = "先端抵抗N値"

        'タイトル１０
        Grid.Columns(9).HeaderCell.Value = "閉塞率"

        'タイトル１１
        Grid.Columns(10).HeaderCell.Value = "先端地盤平均N値"

        'タイトル１２
        Grid.Columns(11).HeaderCell.Value = "杭先端以深から3×杭径の範囲内の平均N値"

        '-------------------------------------------------------------------------
        '   実数列の表示設定
        ' 杭先端位置でのN値
        Grid.Set_KetaMoji(0, "#0.0", True)

        ' 杭先端位置から上方４×杭径の範囲内の平均N値
        Grid.Set_KetaMoji(1, "#0.0", True)

        ' 支持層への換算根入れ/杭径    
        Grid.Set_KetaMoji(2, "0.00", True)

        ' 先端地盤平均N値
        Grid.Set_KetaMoji(3, "#0.0", True)

        ' 杭先端位置でのN値
        Grid.Set_KetaMoji(4, "##0.0", True)

        ' 杭先端位置でのN値
        Grid.Set_KetaMoji(5, "##0.0", True)

        ' 一軸圧縮強度
        Grid.Set_KetaMoji(6, "##0.0", True)

        ' 開端杭の閉塞効力η
        Grid.Set_KetaMoji(7, "#0.00", True)

        ' 先端抵抗N値
        Grid.Set_KetaMoji(8, "#0.0", True)

        ' 閉塞率
        Grid.Set_KetaMoji(9, "##0.00", True)

        ' 先端地盤平均N値
        Grid.Set_KetaMoji(10, "##0.0", True)

        ' 杭先端から下方3×杭径の範囲内の平均N値
        Grid.Set_KetaMoji(11, "#0.0", True)

        '入力時のヘルプメッセージ
        Grid.GARDENIA_HelpMsgTxt(0, 0) = "杭先端位置でのN値を入力します"
        Grid.GARDENIA_HelpMsgTxt(1, 0) = "杭先端から上方へ杭径の４倍までの平均N値を入力します"
        Grid.GARDENIA_HelpMsgTxt(2, 0) = "杭の閉塞率αを入力します（閉端杭ではα=1.0）"
        Grid.GARDENIA_HelpMsgTxt(3, 0) = "（支持層の換算根入れ）／（杭径）を入力します"
        Grid.GARDENIA_HelpMsgTxt(4, 0) = "先端地盤平均N値を入力します"
        Grid.GARDENIA_HelpMsgTxt(5, 0) = "杭先端位置のN値を入力します"
        Grid.GARDENIA_HelpMsgTxt(6, 0) = "杭先端位置のN値を入力します"
        Grid.GARDENIA_HelpMsgTxt(7, 0) = "一軸圧縮強度：quを入力します"
        Grid.GARDENIA_HelpMsgTxt(8, 0) = "開端杭の閉塞効力：ηを入力します（閉端杭ではη=1.0）"
        Grid.GARDENIA_HelpMsgTxt(9, 0) = "先端抵抗Ｎ値（杭先端より下へ1.0d～上へ4.0dの間の実測N値の平均）を入力します"
        Grid.GARDENIA_HelpMsgTxt(10, 0) = "先端地盤平均N値を入力します"
        Grid.GARDENIA_HelpMsgTxt(11, 0) = "杭先端から下方へ杭径の３倍までの平均N値を入力します"

        ' Makes cell (0,0) current and then clears its selection so the grid opens with nothing
        ' highlighted. DataGridView throws when a cell cannot be made current, for example when
        ' row 0 is hidden, and the empty Catch ignores that.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Clears every cell and header, shows only the first Kuinum rows, then writes one formatted
    ''' row per pile from sji.
    ''' </summary>
    Private Sub Set_Grid_kuiSntn_Data(ByVal Grid As GARDENIA_GRID, ByVal Kuinum As Integer, ByVal sji As Shiji_Joken)
        Dim i, j As Integer

        '   クリア
        For i = 0 To Grid.RowCount - 1
            For j = 0 To Grid.ColumnCount - 1
                ' Clearing the headers here means that rows at or beyond Kuinum are left without a
                ' number, so Get_Grid_kuiSntn_Data stops before them.
                Grid.Rows(i).Cells(j).Value = ""
                Grid.Rows(i).HeaderCell.Value = ""
            Next j
        Next i

        For i = 0 To Grid.RowCount - 1
            If i <= Kuinum - 1 Then
                Grid.Rows(i).Visible = True
            Else
                Grid.Rows(i).Visible = False
            End If
        Next
        '
        For i = 0 To Kuinum - 1
            ' Columns 0, 1, 3, 4, 5, 8, 10 and 11 take m_N second indexes 0 to 7 in that order.
            ' Column 2 is m_A, 6 is m_qu(i, 0), 7 is m_ita and 9 is m_Alf. Get_Grid_kuiSntn_Data
            ' reads back with the same mapping.
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)

            '杭先端位置でのN値
            Grid.Rows(i).Cells(0).Value = Format(sji.m_N(i, 0), "#0.0")


            '（杭先端より上へ杭径の4倍範囲内の平均N値）
            Grid.Rows(i).Cells(1).Value = Format(sji.m_N(i, 1), "#0.0")


            '（支持層の換算根入れ）／（杭径）
            Grid.Rows(i).Cells(2).Value = Format(sji.m_A(i), "#0.00")


            '先端地盤平均N値
            Grid.Rows(i).Cells(3).Value = Format(sji.m_N(i, 2), "#0.0")

            ' Ｎ値
            Grid.Rows(i).Cells(4).Value = Format(sji.m_N(i, 3), "#0.0")

            ' Ｎ値
            Grid.Rows(i).Cells(5).Value = Format(sji.m_N(i, 4), "#0.0")

            ' qu
            Grid.Rows(i).Cells(6).Value = Format(sji.m_qu(i, 0), "#0.0")

            ' η
            Grid.Rows(i).Cells(7).Value = Format(sji.m_ita(i), "#0.00")

            ' 先端抵抗Ｎ値
            Grid.Rows(i).Cells(8).Value = Format(sji.m_N(i, 5), "#0.0")

            ' α：閉塞率
            Grid.Rows(i).Cells(9).Value = Format(sji.m_Alf(i), "#0.00")

            ' 先端地盤平均Ｎ値
            Grid.Rows(i).Cells(10).Value = Format(sji.m_N(i, 6), "#0.0")

            ' 杭先端より下方３×杭径の範囲内の平均N値
            Grid.Rows(i).Cells(11).Value = Format(sji.m_N(i, 7), "#0.0")
        Next
        '   グリッドに行数をセットする。
        Grid.GARDENIA_RowCount = Kuinum
        ' 旧データの保持
        Grid.Set_GridofCellEditData()

        ' Repeats the selection reset after filling, so the refreshed grid shows no highlighted
        ' cell; a failure is ignored as in the layout routine.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' EndEdit commits a value the user is still typing, so it is included in what is read back
    ''' into sji.
    ''' </summary>
    Private Sub Get_Grid_kuiSntn_Data(ByVal Grid As GARDENIA_GRID, ByVal Kuinum As Integer, ByRef sji As Shiji_Joken)
        Dim i, kuinum2 As Integer

        '   EndEdit 
        Call Grid.EndEdit()
        '   行数
        kuinum2 = 0
        ' The row count comes from the row headers, not from Kuinum. Rows are taken from the top
        ' until the first blank header, so only rows numbered by Set_Grid_kuiSntn_Data or
        ' Set_Grid_Kzi_Row_Visible are read.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).HeaderCell.Value = "" Then
                Exit For
            End If
            kuinum2 = kuinum2 + 1
        Next i
        For i = 0 To kuinum2 - 1

            ' 杭先端位置でのN値
            sji.m_N(i, 0) = Val(Grid.Rows(i).Cells(0).Value)

            ' Val reads the leading number of the text and ignores the rest: "12.5" gives 12.5, "7
            ' kN" gives 7, and an empty or non-numeric cell gives 0. Bad text therefore becomes a
            ' number here rather than an error.
            sji.m_N(i, 1) = Val(Grid.Rows(i).Cells(1).Value)

            sji.m_A(i) = Val(Grid.Rows(i).Cells(2).Value)

            sji.m_N(i, 2) = Val(Grid.Rows(i).Cells(3).Value)

            sji.m_N(i, 3) = Val(Grid.Rows(i).Cells(4).Value)

            sji.m_N(i, 4) = Val(Grid.Rows(i).Cells(5).Value)

            sji.m_qu(i, 0) = Val(Grid.Rows(i).Cells(6).Value)

            sji.m_ita(i) = Val(Grid.Rows(i).Cells(7).Value)

            sji.m_N(i, 5) = Val(Grid.Rows(i).Cells(8).Value)

            ' α：閉塞率
            sji.m_Alf(i) = Val(Grid.Rows(i).Cells(9).Value)

            sji.m_N(i, 6) = Val(Grid.Rows(i).Cells(10).Value)

            ' 杭先端より下方３×杭径の範囲内の平均N値
            sji.m_N(i, 7) = Val(Grid.Rows(i).Cells(11).Value)

        Next i
    End Sub

    ''' <summary>
    ''' Lays out the 11-column pile head grid: 30 fixed rows, header height 67, every column 75
    ''' wide, and a display format and help text per column. Unlike the tip grid, it does not set
    ''' the control's own width or height.
    ''' </summary>
    Private Sub Set_Grid_Kuito(ByVal Grid As GARDENIA_GRID)
        '-----------------------------------------------------------------------------------------------------------
        ' Col00_L              杭の埋込長 l (m)
        ' Col01_h              押込有効厚h (m)
        ' Col02_pw             二方向の鉄筋に対する平均値 Pw
        ' Col03_ht             引抜有効厚ht (m)
        ' Col04_pw'            二方向の鉄筋に対する平均値 Pw'            
        ' Col05_TKNhi          鉄筋比
        ' Col06_Yk_TKS         有効高さ(m)
        ' Col07_Sdn_As         せん断抵抗面積(m2)
        ' Col08_rib_n          縦リブ枚数
        ' Col09_rib_H          プレート長(mm)
        ' Col10_rib_B          プレート幅(mm)
        '-----------------------------------------------------------------------------------------------------------
        Grid.BorderStyle = Windows.Forms.BorderStyle.None
        Grid.GARDENIA_LineMenuFlag = False
        '
        Grid.GARDENIA_KeyCmdDelFlg = True
        Grid.Set_GridofRowCount_TxtAll(11)
        '
        '   画面表示行数は、１ユニットの行数30行にする。
        '
        Grid.RowCount = 30 '
        '   行追加、削除、行サイズの変更を不可とする。
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        '   ヘッダーの幅を固定にする
        Grid.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        '   行ヘッダー位置
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '   列ヘッダー位置
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '   ヘッダーの高さを設定する
        Grid.ColumnHeadersHeight = 67
        '   行番号(Rowheader)の幅設定
        Grid.RowHeadersWidth = 50
        '------------------------------------------------------------------------------------------------
        'タイトルの設定
        Grid.Columns(0).HeaderCell.Value = "埋込長 l (m)"
        Grid.Columns(1).HeaderCell.Value = "押込有効厚h (m)"
        Grid.Columns(2).HeaderCell.Value = "二方向の鉄筋に対する平均値 Pw"
        Grid.Columns(3).HeaderCell.Value = "引抜有効厚ht (m)"
        Grid.Columns(4).HeaderCell.Value = "二方向の鉄筋に対する平均値 Pw'"
        Grid.Columns(5).HeaderCell.Value = "鉄筋比"
        Grid.Columns(6).HeaderCell.Value = "有効高さ(m)"
        Grid.Columns(7).HeaderCell.Value = "せん断抵抗面積(m²)"
        Grid.Columns(8).HeaderCell.Value = "縦リブ枚数"
        Grid.Columns(9).HeaderCell.Value = "プレート長(mm)"
        Grid.Columns(10).HeaderCell.Value = "プレート幅(mm)"
        '   列幅の設定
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

        '入力時のヘルプメッセージ
        Grid.GARDENIA_HelpMsgTxt(0, 0) = "埋込長を入力します"
        Grid.GARDENIA_HelpMsgTxt(1, 0) = "杭頭から上部工天端高までの距離を入力します。"
        Grid.GARDENIA_HelpMsgTxt(2, 0) = "上部工上側の鉄筋比を入力します。"
        Grid.GARDENIA_HelpMsgTxt(3, 0) = "最下でのずれ止め位置から上部工下端までの距離を入力します"
        Grid.GARDENIA_HelpMsgTxt(4, 0) = "上部工下側の鉄筋比を入力します。"
        Grid.GARDENIA_HelpMsgTxt(5, 0) = "上部工の鉄筋比を入力します"
        Grid.GARDENIA_HelpMsgTxt(6, 0) = "上部工の有効高さを入力します"
        Grid.GARDENIA_HelpMsgTxt(7, 0) = "杭頭部のせん断抵抗面積を入力します"
        Grid.GARDENIA_HelpMsgTxt(8, 0) = "杭頭部に設置する縦リブの枚数を入力します"
        Grid.GARDENIA_HelpMsgTxt(9, 0) = "杭頭部に設置する縦リブのプレート長を入力します"
        Grid.GARDENIA_HelpMsgTxt(10, 0) = "杭頭部に設置する縦リブのプレート幅を入力します"
        '   数値表示書式を設定する
        Grid.Set_KetaMoji(0, "#0.00", True)
        Grid.Set_KetaMoji(1, "#0.00", True)
        ' The reinforcement ratio columns 2, 4 and 5 show six decimals, matching the formats
        ' Set_Grid_Kuito_Data uses when it writes them.
        Grid.Set_KetaMoji(2, "#0.000000", True)
        Grid.Set_KetaMoji(3, "#0.00", True)
        Grid.Set_KetaMoji(4, "#0.000000", True)
        Grid.Set_KetaMoji(5, "#0.000000", True)
        Grid.Set_KetaMoji(6, "#0.000", True)
        Grid.Set_KetaMoji(7, "#0.000", True)
        ' Column 8 is a whole count shown without decimals; Get_Grid_Kuito_Data and
        ' Get_Grid_kuitou_Data round it to Integer on read.
        Grid.Set_KetaMoji(8, "#0", True)
        Grid.Set_KetaMoji(9, "#0.0", True)
        Grid.Set_KetaMoji(10, "#0.0", True)

    End Sub
    ''' <summary>
    ''' Hides all columns, then shows a group chosen by SW. A value of 2 shows all eleven columns, 0
    ''' shows columns 0, 1 and 3 (L, h, ht), and any other value shows columns 0 to 4 (L, h, pw, ht,
    ''' pw'). Get_Grid_kuitou_Data reads the same groups for the same SW.
    ''' </summary>
    Private Sub Set_Grid_Kuito_Visible(ByVal Grid As GARDENIA_GRID, ByVal SW As Integer)
        Dim i As Integer
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Visible = False
        Next

        If SW = 2 Then
            '　H型寸法
            For i = 0 To Grid.ColumnCount - 1
                Grid.Columns(i).Visible = True
            Next
        ElseIf SW = 0 Then
            ' 杭・根巻生コンの場合
            i = 0
            Grid.Columns(i).Visible = True
            i = 1
            Grid.Columns(i).Visible = True
            i = 3
            Grid.Columns(i).Visible = True
        Else
            ' 杭・ＲＣ部分の場合
            i = 0
            Grid.Columns(i).Visible = True
            i = 1
            Grid.Columns(i).Visible = True
            i = 2
            Grid.Columns(i).Visible = True
            i = 3
            Grid.Columns(i).Visible = True
            i = 4
            Grid.Columns(i).Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Clears cells and row headers, shows the first kuinum rows, and writes each pile's tob values
    ''' in formats that match the column formats.
    ''' </summary>
    Private Sub Set_Grid_Kuito_Data(ByVal Grid As GARDENIA_GRID, ByVal tob As Kui_Tob_Data, ByVal kuinum As Integer)
        Dim i, j As Integer

        '   クリア
        For i = 0 To Grid.RowCount - 1
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).Value = ""
                ' Row headers stay blank after this routine. Get_Grid_kuitou_Data counts rows by
                ' header, so the rows must be numbered first, for example by
                ' Set_Grid_Kzi_Row_Visible; otherwise that read finds no rows.
                Grid.Rows(i).HeaderCell.Value = ""
            Next j
        Next i

        For i = 0 To Grid.RowCount - 1
            If i <= kuinum - 1 Then
                Grid.Rows(i).Visible = True
            Else
                Grid.Rows(i).Visible = False
            End If
        Next
        For i = 0 To kuinum - 1
            '   L
            Grid.Rows(i).Cells(0).Value = Format(tob.L(i), "#0.00")
            '   h
            Grid.Rows(i).Cells(1).Value = Format(tob.h(i), "#0.00")
            '   pw
            Grid.Rows(i).Cells(2).Value = Format(tob.pw(i), "#0.000000")
            '   ht
            Grid.Rows(i).Cells(3).Value = Format(tob.ht(i), "#0.00")
            '   pw'
            Grid.Rows(i).Cells(4).Value = Format(tob.pwd(i), "#0.000000")
            '   TKN_hi
            Grid.Rows(i).Cells(5).Value = Format(tob.TKN_hi(i), "#0.000000")
            '   Yk_tks
            Grid.Rows(i).Cells(6).Value = Format(tob.Yk_TKS(i), "#0.000")
            '   Sdn
            Grid.Rows(i).Cells(7).Value = Format(tob.Sdn_As(i), "#0.000")
            '   rib_n
            Grid.Rows(i).Cells(8).Value = Format(tob.rib_n(i), "#0")
            '   rib_H
            Grid.Rows(i).Cells(9).Value = Format(tob.rib_H(i), "###0.0")
            '   rib_B
            Grid.Rows(i).Cells(10).Value = Format(tob.rib_B(i), "##0.0")

        Next
    End Sub
    ''' <summary>
    ''' Reads every column of the first kuinum rows back into tob, whatever columns are visible. The
    ''' row count comes from the caller's kuinum rather than from the row headers, so kuinum must
    ''' not exceed the 30 grid rows.
    ''' </summary>
    Private Sub Get_Grid_Kuito_Data(ByVal Grid As GARDENIA_GRID, ByVal tob As Kui_Tob_Data, ByVal kuinum As Integer)
        Dim i As Integer
        Call Grid.EndEdit()
        ' rib_n passes through CInt, which rounds to the nearest integer with halves going to
        ' even: "2.5" becomes 2, "3.5" becomes 4 and "3.4" becomes 3.
        For i = 0 To kuinum - 1

            '   L
            tob.L(i) = Val(Grid.Rows(i).Cells(0).Value)
            '   h
            tob.h(i) = Val(Grid.Rows(i).Cells(1).Value)
            '   pw
            tob.pw(i) = Val(Grid.Rows(i).Cells(2).Value)
            '   ht 
            tob.ht(i) = Val(Grid.Rows(i).Cells(3).Value)
            '   pw'
            tob.pwd(i) = Val(Grid.Rows(i).Cells(4).Value)
            '   TKN_hi
            tob.TKN_hi(i) = Val(Grid.Rows(i).Cells(5).Value)
            '   Yk_tks
            tob.Yk_TKS(i) = Val(Grid.Rows(i).Cells(6).Value)
            '   Sdn
            tob.Sdn_As(i) = Val(Grid.Rows(i).Cells(7).Value)
            '   rib_n
            tob.rib_n(i) = CInt(Val(Grid.Rows(i).Cells(8).Value))
            '   rib_H
            tob.rib_H(i) = Val(Grid.Rows(i).Cells(9).Value)
            '   rib_B
            tob.rib_B(i) = Val(Grid.Rows(i).Cells(10).Value)

        Next i
    End Sub
    ''' <summary>
    ''' Reads back only the columns that Set_Grid_Kuito_Visible shows for the same SW. Fields in tob
    ''' for columns outside that group keep whatever they held before. The row count comes from the
    ''' row headers, as in Get_Grid_kuiSntn_Data.
    ''' </summary>
    Private Sub Get_Grid_kuitou_Data(ByVal Grid As GARDENIA_GRID, ByVal tob As Kui_Tob_Data, ByVal kuinum As Integer, ByVal SW As Integer)
        Dim i, kuinum2 As Integer
        Call Grid.EndEdit()

        '   行数
        kuinum2 = 0
        ' Stops at the first blank header; when every row is numbered, all 30 rows are read.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).HeaderCell.Value = "" Then
                Exit For
            End If
            kuinum2 = kuinum2 + 1
        Next i

        For i = 0 To kuinum2 - 1
            ' SW is tested for each row. A value of 2 reads all eleven columns, 0 reads columns 0,
            ' 1 and 3, and any other value reads columns 0 to 4.
            If SW = 2 Then
                ' 杭頭部　ＨＢ
                '   L
                tob.L(i) = Val(Grid.Rows(i).Cells(0).Value)
                '   h
                tob.h(i) = Val(Grid.Rows(i).Cells(1).Value)
                '   pw
                tob.pw(i) = Val(Grid.Rows(i).Cells(2).Value)
                '   ht 
                tob.ht(i) = Val(Grid.Rows(i).Cells(3).Value)
                '   pw'
                tob.pwd(i) = Val(Grid.Rows(i).Cells(4).Value)
                '   TKN_hi
                tob.TKN_hi(i) = Val(Grid.Rows(i).Cells(5).Value)
                '   Yk_tks
                tob.Yk_TKS(i) = Val(Grid.Rows(i).Cells(6).Value)
                '   Sdn
                tob.Sdn_As(i) = Val(Grid.Rows(i).Cells(7).Value)
                '   rib_n
                tob.rib_n(i) = CInt(Val(Grid.Rows(i).Cells(8).Value))
                '   rib_H
                tob.rib_H(i) = Val(Grid.Rows(i).Cells(9).Value)
                '   rib_B
                tob.rib_B(i) = Val(Grid.Rows(i).Cells(10).Value)
            ElseIf SW = 0 Then
                ' 杭頭部補強筋のない場合(コンクリート巻き場合)
                '   L
                tob.L(i) = Val(Grid.Rows(i).Cells(0).Value)
                '   h
                tob.h(i) = Val(Grid.Rows(i).Cells(1).Value)
                '   ht 
                tob.ht(i) = Val(Grid.Rows(i).Cells(3).Value)
            Else
                ' 場所打ち杭
                '   L
                tob.L(i) = Val(Grid.Rows(i).Cells(0).Value)
                '   h
                tob.h(i) = Val(Grid.Rows(i).Cells(1).Value)
                '   pw
                tob.pw(i) = Val(Grid.Rows(i).Cells(2).Value)
                '   ht 
                tob.ht(i) = Val(Grid.Rows(i).Cells(3).Value)
                '   pw'
                tob.pwd(i) = Val(Grid.Rows(i).Cells(4).Value)

            End If
        Next i
    End Sub

#Region "[杭図表示]"
    ''' <summary>
    ''' Picks which of the four pile panels Pnl_kui05(0) to (3) is placed in front and sets the
    ''' group box title. The choice comes from the pile type button Rbt_gm05(5) and the method
    ''' buttons Rbt_gm05(0) to (2).
    ''' </summary>
    Private Sub Mk_Grid_Kui_Area()
        Dim kukAkakusa As Integer
        '------------------------------------------------------------
        '   杭グリッドと杭図
        '------------------------------------------------------------
        If Rbt_gm05(0).Checked Then kukAkakusa = 1      '仮想固定点法
        ' If more than one method button is checked, the later test wins. With none checked,
        ' kukAkakusa stays 0, and since only 1 is tested below, 0 takes the same path as 2 and 3.
        If Rbt_gm05(1).Checked Then kukAkakusa = 2      '全体応力法
        If Rbt_gm05(2).Checked Then kukAkakusa = 3      'コーン指数から求める場合

        '-------------------------------------------
        '鋼管杭データを選択した場合
        If Rbt_gm05(5).Checked Then
            '仮想固定点法の場合
            If kukAkakusa = 1 Then
                Gpb_gm0517.Text = "鋼管杭 (仮想固定点法で計算)"
                '鋼管杭Data
                Pnl_kui05(0).Visible = True
                ' Panel 0 is the pipe pile with the virtual fixed point method, 1 the pipe pile
                ' with the displacement method, 2 the H-beam pile with the fixed point method, and
                ' 3 the H-beam pile with the displacement method. Each branch moves its own panel
                ' to (17, 15) and hides the others.
                Pnl_kui05(0).Left = 17
                Pnl_kui05(0).Top = 15
                Pnl_kui05(0).BringToFront()                     ' 最前面に表示
                '
                Pnl_kui05(1).Visible = False     '他の変位法ユニットの非表示
                Pnl_kui05(2).Visible = False     'H形鋼杭非表示
                Pnl_kui05(3).Visible = False     'H形鋼杭非表示
                '
            Else
                Gpb_gm0517.Text = "鋼管杭 (変位法で計算)"
                ' With sw_Hon_Kui = 0, the displacement panel is shown and column 10 of
                ' GridofkuiShgn is hidden. Otherwise the panel is hidden and the column shown, so
                ' in this branch the two are never visible together.
                If sw_Hon_Kui = 0 Then
                    Pnl_kui05(1).Visible = True
                    Pnl_kui05(1).Left = 17
                    Pnl_kui05(1).Top = 15
                    Pnl_kui05(1).BringToFront()                     ' 最前面に表示
                    '初期設定１−３で、詳細設定：面外方向の杭配置が０本の時
                    '鋼管杭床付け時の鋼管杭先端幅を入力する欄は非表示にする
                    '
                    GridofkuiShgn.Columns(10).Visible = False
                Else
                    Pnl_kui05(1).Visible = False
                    GridofkuiShgn.Columns(10).Visible = True
                End If
                '
                Pnl_kui05(0).Visible = False     '他の仮想固定点法ユニットの非表示
                Pnl_kui05(2).Visible = False     'H形鋼杭非表示
                Pnl_kui05(3).Visible = False     'H形鋼杭非表示

            End If
            ' The pipe pile branch shows only Pic_gm0500; the H-beam branch shows Pic_gm0501 as
            ' well.
            Pic_gm0500.Visible = True
            Pic_gm0501.Visible = False
            '-------------------------------------------
            'H形鋼杭データを選択した場合

        Else
            ' H形鋼杭
            If kukAkakusa = 1 Then
                'H形鋼杭
                Gpb_gm0517.Text = "H形鋼杭 (仮想固定点法で計算)"
                Pnl_kui05(2).Visible = True
                Pnl_kui05(2).Left = 17
                Pnl_kui05(2).Top = 15
                Pnl_kui05(2).BringToFront()                 ' 最前面に表示
                '
                Pnl_kui05(0).Visible = False     '他の鋼管杭ユニットの非表示
                Pnl_kui05(1).Visible = False     '他の変位法ユニットの非表示
                Pnl_kui05(3).Visible = False     'H形鋼杭非表示
                '
            Else
                Gpb_gm0517.Text = "H形鋼杭 (変位法で計算)"
                ' Same switch as in the pipe pile branch, but it acts on column 9 of GridofkuiShgn
                ' instead of column 10, and on panel 3.
                If sw_Hon_Kui = 0 Then
                    ' H形鋼杭
                    Pnl_kui05(3).Visible = True
                    Pnl_kui05(3).Left = 17
                    Pnl_kui05(3).Top = 15
                    Pnl_kui05(3).BringToFront()                 ' 最前面に表示
                    '初期設定１−３で、詳細設定：面外方向の杭配置が０本の時
                    '鋼管杭床付け時の鋼管杭先端幅を入力する欄は非表示にする
                    GridofkuiShgn.Columns(9).Visible = False
                Else
                    Pnl_kui05(3).Visible = False
                    GridofkuiShgn.Columns(9).Visible = True
                End If

                Pnl_kui05(0).Visible = False     '他の鋼管杭ユニットの非表示
                Pnl_kui05(1).Visible = False     '他の変位法ユニットの非表示
                Pnl_kui05(2).Visible = False     'H形鋼杭非表示

            End If
            Pic_gm0500.Visible = True
            Pic_gm0501.Visible = True

        End If

        '列表示の要否
        Call Set_Grid_Kzi_Visible_Size(GridofkuiShgn, Rbt_gm0505.Checked, Rbt_gm0500.Checked)

    End Sub
#End Region

End Class
