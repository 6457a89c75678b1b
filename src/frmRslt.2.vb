' Shows a pass/fail summary of saved calculation results, one row per load case and one column per
' member group. Option Compare Text makes string comparisons in this file case-insensitive. On
' load the form reads five files through FILE_I_Rst and stops at the first failed read. It then
' labels and enables the case buttons and calls Set_Rst_Data for every case with data and every
' pile. Set_Grid_Rslt shapes the grid before Set_Grid_Rslt_Data turns the Chk_Ng_* flags into ○/×
' cells.
Option Compare Text

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    '設定変数
    Private KntNo As Integer = 0
    ''' <summary>
    ''' Nothing here assigns KuiNo, so a case button click passes it unchanged to Set_Rst_Data.
    ''' </summary>
    Private KuiNo As Integer = 0
    ''' <summary>
    ''' Row header captions for case indexes 0 to 2, filled in Load and read when the grid rows are
    ''' labelled.
    ''' </summary>
    Private Knt_Name(2) As String
    Private Chk_Ng_Rst(2) As Integer    '0:OK 1:NG
    Private Chk_Ng_Yit(2) As Integer    '0:OK 1:NG
    Private Chk_Ng_Tai(2) As Integer    '0:OK 1:NG
    Private Chk_Ng_Hroks(2) As Integer  '0:OK 1:NG
    ''' <summary>
    ''' Flags per case and pile index, where 1 means NG. Pile indexes run 0 to 30, so the grid loop
    ''' needs kui_cnt to be 31 or less.
    ''' </summary>
    Private Chk_Ng_TanaKui(2, 30) As Integer    '0:OK 1:NG

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmRslt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '位置指定
        Dim BtnM2(2) As Button
        ' Integer division centres the form over frmMain. For example, frmMain at X=100 with width
        ' 800 and this form's width 400 gives X = 100 + 400 \ 2 = 300.
        Location = New Point(frmMain.Location.X + (frmMain.Width - Width) \ 2, _
                             frmMain.Location.Y + (frmMain.Height - Height) \ 2)
        '計算結果の読込み
        If FILE_I_Rst.Read_SW_HIKAE = 1 Then
            ' Each Read_* returns 1 on failure. The shared error texts are set, frmError is shown
            ' modally, and the form closes. Exit Sub then stops the later reads and the grid setup
            ' from running without data.
            ErrIndex = 0
            ErMsgMoji = "「SW_HIKAE」ファイルがありません"
            ErMsgTitl = "入力ファイルエラー"
            frmError.ShowDialog()
            Close()
            Exit Sub
        End If
        '
        If FILE_I_Rst.Read_T_PROGSW = 1 Then
            ErrIndex = 0
            ErMsgMoji = "「T_PROGSW.DAT」ファイルがありません"
            ErMsgTitl = "入力ファイルエラー"
            frmError.ShowDialog()
            Close()
            Exit Sub
        End If
        '
        If FILE_I_Rst.Read_Rst_NEIRE = 1 Then
            '前面矢板計算結果をファイルから読み込む
            ErrIndex = 0
            ErMsgMoji = "前面矢板計算結果ファイルがありません"
            ErMsgTitl = "出力ファイルエラー"
            frmError.ShowDialog()
            Close()
            Exit Sub
        End If
        If FILE_I_Rst.Read_Rst_HIKAE = 1 Then
            '控え工計算結果をファイルから読み込む
            ErrIndex = 0
            ErMsgMoji = "タイ材・腹起こし材の計算結果ファイルがありません"
            ErMsgTitl = "出力ファイルエラー"
            frmError.ShowDialog()
            Close()
            Exit Sub
        End If
        If FILE_I_Rst.Read_Rst_KUIHAN = 1 Then
            '棚杭計算結果をファイルから読み込む
            ErrIndex = 0
            ErMsgMoji = "棚杭計算結果ファイルがありません"
            ErMsgTitl = "出力ファイルエラー"
            frmError.ShowDialog()
            Close()
            Exit Sub
        End If
        ' Puts the three buttons in an array so the loop can set captions by case index.
        BtnM2(0) = Btn_kek00
        BtnM2(1) = Btn_kek01
        BtnM2(2) = Btn_kek02
        For L = 0 To 2
            If L = 0 Then
                ' KOU_GYO_SW = 3 selects the 永続状態 / L1地震動 naming and only two cases. Any other
                ' value gives 常時 / 地震時 / 津波時.
                If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                    '永続状態(1波)
                    BtnM2(L).Text = "永続状態"
                    Knt_Name(L) = "永続状態"
                Else
                    BtnM2(L).Text = "常時"
                    Knt_Name(L) = "常時"
                End If
                '計算結果データがなければ無効にする
                If FILE_I_Rst.c_tl.csw(L) = 1 Then
                    ' A case button is enabled only when csw for that case is 1.
                    Btn_kek00.Enabled = True
                Else
                    Btn_kek00.Enabled = False
                End If
            ElseIf L = 1 Then
                If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                    '永続状態(1波)
                    BtnM2(L).Text = "L1地震動"
                    Knt_Name(L) = "L1地震動"
                Else
                    BtnM2(L).Text = "地震時"
                    Knt_Name(L) = "地震時"
                End If
                '計算結果データがなければ無効にする
                If FILE_I_Rst.c_tl.csw(L) = 1 Then
                    Btn_kek01.Enabled = True
                Else
                    Btn_kek01.Enabled = False
                End If
            Else
                If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                    ' In the two-case mode Knt_Name(2) is left unset. That is harmless because the
                    ' grid then has only two rows.
                    Btn_kek02.Visible = False
                Else
                    BtnM2(L).Visible = True
                    BtnM2(L).Text = "津波時"
                    Knt_Name(L) = "津波時"
                    '計算結果データがなければ無効にする
                    If FILE_I_Rst.c_tl.csw(L) = 1 Then
                        Btn_kek02.Enabled = True
                    Else
                        Btn_kek02.Enabled = False
                    End If
                End If
            End If
        Next
        '計算結果データの設定
        For I = 2 To 0 Step -1
            ' Cases are walked from 2 down to 0, so KntNo ends at the lowest case with data. For
            ' example, csw = {0,1,1} leaves KntNo = 1. Piles also run downward, so the last call
            ' for each case uses pile 0.
            If FILE_I_Rst.c_tl.csw(I) = 1 Then
                KntNo = I
                '１ケースの全杭番巡回
                For J = FILE_I_Rst.c_tl.kui_cnt - 1 To 0 Step -1
                    Set_Rst_Data(I, J)
                Next J
            End If
        Next
        'グリッドの設定
        Set_Grid_Rslt(GridofRst)
        ' Must follow Set_Grid_Rslt, which sets the row count and columns that the data step
        ' indexes.
        Call Set_Grid_Rslt_Data(GridofRst)
    End Sub
    '計算結果グリッド
    Private Sub Set_Grid_Rslt(ByVal Grid As AEC_GRID)
        ' The grid is disabled, so it only displays results and takes no input.
        Grid.Enabled = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.BorderStyle = BorderStyle.None
        Dim I As Integer
        Dim Width_I As Single = 1
        Dim Hight_J As Single = 1
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Grid.Set_GridofRowCount_TxtAll(4)
        '行ヘッダーの幅
        Grid.RowHeadersWidth = 105
        '列ヘッダーの高さ
        Grid.ColumnHeadersHeight = 40
        Grid.StandardTab = True
        Grid.Set_GridofRowCount_TxtAll(4)
        If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
            ' Row count matches the number of cases, which must agree with GridRows in
            ' Set_Grid_Rslt_Data.
            Grid.RowCount = 2
        Else
            Grid.RowCount = 3
        End If
        For I = 0 To 3
            '列の幅
            Grid.Columns(I).Width = 74

        Next
        '行の高さ
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 30
        Next
        Grid.Columns(0).HeaderText = "前面矢板"
        Grid.Columns(1).HeaderText = "タイ材"
        Grid.Columns(2).HeaderText = "腹起こし材"
        Grid.Columns(3).HeaderText = "棚杭"
        '幅調整
        Width_I = Grid.RowHeadersWidth
        For I = 0 To 3
            Width_I = Width_I + Grid.Columns(I).Width
        Next
        Hight_J = Grid.ColumnHeadersHeight
        For I = 0 To Grid.RowCount - 1
            Hight_J += Grid.Rows(I).Height
        Next
        Grid.Width = CInt(Width_I)
        Grid.Height = CInt(Hight_J)

        ' Selects the first cell and then clears the selection so no cell shows highlighted. Any
        ' exception, for example with zero rows, is swallowed.
        Try
            '開始位置
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try


    End Sub
    '計算結果グリッドデータ
    Private Sub Set_Grid_Rslt_Data(ByVal Grid As AEC_GRID)
        Dim GridRows As Integer
        Dim I As Integer
        Dim J As Integer
        Dim Chk_Kui As Integer
        ' Must match the RowCount chosen in Set_Grid_Rslt, or Grid.Rows(I) would go out of range.
        If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
            GridRows = 2
        Else
            GridRows = 3
        End If
        For I = 0 To GridRows - 1
            Grid.Rows(I).HeaderCell.Value = Knt_Name(I)
            ' A case without results (csw not 1) shows a dash in all four columns.
            If FILE_I_Rst.c_tl.csw(I) = 1 Then
                '前面矢板
                If Chk_Ng_Yit(I) = 0 Then   'NG判定 0:OK 1:NG
                    ' OK shows ○ on DeepSkyBlue and NG shows × on Tomato. The trailing spaces are
                    ' part of the cell text.
                    Grid.Rows(I).Cells(0).Value = "○     "
                    Grid.Rows(I).Cells(0).Style.ForeColor = Color.White
                    Grid.Rows(I).Cells(0).Style.BackColor = Color.DeepSkyBlue
                Else
                    Grid.Rows(I).Cells(0).Value = "×     "
                    Grid.Rows(I).Cells(0).Style.ForeColor = Color.White
                    Grid.Rows(I).Cells(0).Style.BackColor = Color.Tomato
                End If
                'タイ材
                If FILE_I_Rst.c_tl.sw_hikae = 0 Then
                    '控え工モード
                    If Chk_Ng_Tai(I) = 0 Then   'NG判定 0:OK 1:NG
                        Grid.Rows(I).Cells(1).Value = "○     "
                        Grid.Rows(I).Cells(1).Style.ForeColor = Color.White
                        Grid.Rows(I).Cells(1).Style.BackColor = Color.DeepSkyBlue
                    Else
                        Grid.Rows(I).Cells(1).Value = "×     "
                        Grid.Rows(I).Cells(1).Style.ForeColor = Color.White
                        Grid.Rows(I).Cells(1).Style.BackColor = Color.Tomato
                    End If
                Else
                    ' When sw_hikae is not 0, the tie and wale columns show a dash whatever their
                    ' flags hold.
                    Grid.Rows(I).Cells(1).Value = "―     "
                End If
                '腹起こし材
                If FILE_I_Rst.c_tl.sw_hikae = 0 Then
                    '控え工モード
                    If Chk_Ng_Hroks(I) = 0 Then   'NG判定 0:OK 1:NG
                        Grid.Rows(I).Cells(2).Value = "○     "
                        Grid.Rows(I).Cells(2).Style.ForeColor = Color.White
                        Grid.Rows(I).Cells(2).Style.BackColor = Color.DeepSkyBlue
                    Else
                        Grid.Rows(I).Cells(2).Value = "×     "
                        Grid.Rows(I).Cells(2).Style.ForeColor = Color.White
                        Grid.Rows(I).Cells(2).Style.BackColor = Color.Tomato
                    End If
                Else
                    Grid.Rows(I).Cells(2).Value = "―     "
                End If

                ' The pile flags are ORed, so one NG pile marks the whole column NG. For example,
                ' kui_cnt = 3 with flags {0,1,0} shows ×. With kui_cnt = 0 the loop is skipped and
                ' the cell shows ○.
                Chk_Kui = 0
                For J = 0 To FILE_I_Rst.c_tl.kui_cnt - 1
                    If Chk_Ng_TanaKui(I, J) = 1 Then
                        Chk_Kui = 1 'NG
                    End If

                Next
                If Chk_Kui = 0 Then
                    '棚杭
                    Grid.Rows(I).Cells(3).Value = "○     "
                    Grid.Rows(I).Cells(3).Style.ForeColor = Color.White
                    Grid.Rows(I).Cells(3).Style.BackColor = Color.DeepSkyBlue
                Else
                    '棚杭
                    Grid.Rows(I).Cells(3).Value = "×     "
                    Grid.Rows(I).Cells(3).Style.ForeColor = Color.White
                    Grid.Rows(I).Cells(3).Style.BackColor = Color.Tomato
                End If

            Else
                Grid.Rows(I).Cells(0).Value = "―     "
                Grid.Rows(I).Cells(1).Value = "―     "
                Grid.Rows(I).Cells(2).Value = "―     "
                Grid.Rows(I).Cells(3).Value = "―     "
            End If
        Next
        ' Set after the rows are filled so the custom grid's own count matches the visible rows.
        Grid.AEC_RowCount = GridRows
    End Sub
    '閉じる
    Private Sub Btn_gm_OK_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm_OK.Click
        ' The dialog result is set before Dispose so the caller still gets OK.
        Me.DialogResult = DialogResult.OK
        MyBase.Dispose()
    End Sub
    '計算結果ケース選択
    Private Sub Btn_kekka_Click(sender As System.Object, e As System.EventArgs) Handles Btn_kek02.Click, Btn_kek00.Click, Btn_kek01.Click
        ' Takes the case number from the 9th character of the button name onward. For example,
        ' "Btn_kek01" gives Mid = "1", and Val returns 1. This relies on the three button names
        ' keeping that layout.
        Dim BtnNo As Integer = CInt(Val(Mid(CType(sender, Button).Name, 9)))
        KntNo = BtnNo
        Set_Rst_Data(KntNo, KuiNo)
    End Sub
End Class
