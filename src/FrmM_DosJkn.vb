' Edits the soil-layer tab of FrmM_DosJkn, which has one grid each for the active side
' (GridofSdos), the passive side (GridofJdos) and the per-pile-row layers (GridofKdos), plus the
' flag checkbox, radio buttons and mTau text box around them. Set_Control_Dos must run first,
' because it fills the control arrays and builds the grid layouts that SetTabData_Dos and
' GetTabData_Dos index into. SetTabData_Dos then copies the WTN records into the controls, and
' GetTabData_Dos copies the edited values back. Only the pile entry WTN.tds(g_ActiveKIndex) is
' shown at a time: picking another row in Cmb_gm0700 saves the grid into the old entry before
' loading the new one. Chk_gm0700 and sw_SL decide which columns, panels, group boxes and whether
' the Tab_P702 page appear, and Option Compare Text makes every string test on cell text a
' case-insensitive text comparison.
Option Compare Text

Imports System.Windows.Forms.DataGridViewColumnHeaderCell
Imports System.Windows.Forms.DataGridViewColumn

Partial Public Class FrmM_DosJkn

    ''' <summary>
    ''' Holds a single element after Set_Control_Dos, so Chk_gm07(0) and Chk_gm0700 are the same
    ''' checkbox; the array is Nothing until that call, and SetTabData_Dos or GetTabData_Dos would
    ''' then fail on it.
    ''' </summary>
    Private Chk_gm07() As CheckBox
    Private Btn_gm07() As Button
    ''' <summary>
    ''' Two independent pairs: elements 0 and 1 map to sds.sw_Tosht 0 and 1, elements 2 and 3 map to
    ''' jk.sw_FShmn 0 and 1.
    ''' </summary>
    Private Rbt_gm07() As RadioButton
    ''' <summary>
    ''' Public so the owner can hand in its status-bar labels; they must be assigned before
    ''' SetTabData_Dos, which clears both, and before Txt_gm0700 gets focus, since Txt_gm_Enter
    ''' writes help text into stb1.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel
    Public stb2 As ToolStripStatusLabel

    Private Sub FrmM_DosJkn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Builds the control arrays and the three grid layouts; sw_SL is read once here for the pile
    ''' grid's width, so a later change of sw_SL only affects column visibility through
    ''' Mk_Grid_Kdos_Area, not that computed width.
    ''' </summary>
    Public Sub Set_Control_Dos()

        ' ReDim with upper bound 3 gives four slots, 0 to 3.
        ReDim Rbt_gm07(3)
        Rbt_gm07(0) = Rbt_gm0700
        Rbt_gm07(1) = Rbt_gm0701
        Rbt_gm07(2) = Rbt_gm0702
        Rbt_gm07(3) = Rbt_gm0703

        ReDim Chk_gm07(0)
        Chk_gm07(0) = Chk_gm0700

        '主働土質
        Call Set_Grid_Sdos(GridofSdos)
        '受働土質
        Call Set_Grid_Jdos(GridofJdos)
        '棚杭土質
        Call Set_Grid_Kdos(GridofKdos, sw_SL)

    End Sub

    ''' <summary>
    ''' Public entry that loads the controls from the shared WTN record.
    ''' </summary>
    Public Sub SetTabData_Dos()

        Call SetTabData_Dos(WTN.jk, WTN.sds, WTN.jds, WTN.tds, WTN.ky, WTN.kui, WTN.kzh)

    End Sub
    ''' <summary>
    ''' Order matters here: the checkbox is set before Mk_Grid_Sdos_Area reads it, and the pile grid
    ''' is filled before the combo selection fires its change handler.
    ''' </summary>
    Private Sub SetTabData_Dos(ByRef jk As Kihon_Joken, ByRef sds As Doshitsu_Data, ByRef jds As Doshitsu_Data, ByRef tds() As Doshitsu_Data,
                               ByRef ky As Yaita_Kui_Joken, ByRef kui As Kui_Joken, ByRef kzh As Kozai_Haichi)
        Dim msg As String = ""
        stb1.Text = ""
        stb2.Text = ""

        '-----土質データ
        '主働側
        Chk_gm07(0).Checked = jk.m_KuiDFlag

        Call Set_Grid_Sdos_Data(GridofSdos, sds)

        ' Only 0 selects the first button; any other stored value selects the second.
        If sds.sw_Tosht = 0 Then
            Rbt_gm07(0).Checked = True
        Else
            Rbt_gm07(1).Checked = True
        End If

        If jk.sw_FShmn = 0 Then
            Rbt_gm07(2).Checked = True
        Else
            Rbt_gm07(3).Checked = True
        End If

        ' Always shown with two decimals, for example 1.5 becomes "1.50".
        Txt_gm0700.Text = Format(kui.mTau, "0.00")


        ' Must follow the checkbox assignment above, because the column set and grid width it
        ' picks depend on Chk_gm0700.
        Call Mk_Grid_Sdos_Area()

        ' Both group boxes are shown and enabled together only when sw_SL is non-zero.
        If sw_SL = 0 Then
            Gpb_gm0704.Visible = False
            Gpb_gm0704.Enabled = False

            Gpb_gm0705.Visible = False
            Gpb_gm0705.Enabled = False
        Else
            Gpb_gm0704.Visible = True
            Gpb_gm0704.Enabled = True

            Gpb_gm0705.Visible = True
            Gpb_gm0705.Enabled = True
        End If

        '受働側
        Call Set_Grid_Jdos_Data(GridofJdos, jds)


        ' g_ActiveKIndex must be a valid index into tds here, or this line throws.
        Call Set_Grid_Kdos_Data(GridofKdos, tds(g_ActiveKIndex), g_ActiveKIndex)

        Call Mk_Grid_Kdos_Area()

        '棚杭計算に関するデータ
        Cmb_gm0700.Items.Clear()
        ' One combo entry per pile row, for example kzh.count = 3 gives "第  1列", "第  2列", "第  3列".
        Dim n As Integer = kzh.count
        If n > 0 Then
            For i As Integer = 0 To n - 1
                msg = "第  " & (i + 1) & "列"
                Cmb_gm0700.Items.Add(msg)
            Next
            ' Items.Clear left no selection, so this assignment raises
            ' Cmb_gm0700_SelectedIndexChanged with the old and new index equal; that handler reads
            ' the just-filled grid back into tds(g_ActiveKIndex), so the values are rewritten at
            ' the grid's displayed precision (c0 of 1.23456 becomes 1.235). g_ActiveKIndex must be
            ' below n.
            Cmb_gm0700.SelectedIndex = g_ActiveKIndex

        Else
            ' With no pile rows the combo stays empty and unselected; Btn_KuiDoshituChange_Click
            ' then returns at once.
            Cmb_gm0700.SelectedIndex = -1
        End If


        ' ptr becomes 1 when Tab_P702 is already in Tab_C007, so the page is added or removed at
        ' most once.
        Dim ptr As Integer = 0
        For i As Integer = 0 To Tab_C007.TabPages.Count - 1   '既に存在する場合
            If Tab_C007.TabPages(i).Name = "Tab_P702" Then
                ptr = 1
            End If
        Next
        ' The page is present exactly when Chk_gm0700 is checked, the same rule
        ' Chk_Doshitu_CheckedChanged applies.
        If Chk_gm0700.Checked = True Then
            If ptr = 0 Then
                Tab_C007.TabPages.Add(Tab_P702)
            End If

        Else
            If ptr = 1 Then
                Tab_C007.TabPages.Remove(Tab_P702)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Public entry that writes the controls' values back into the shared WTN record.
    ''' </summary>
    Public Sub GetTabData_Dos()
        Call GetTabData_Dos(WTN.jk, WTN.sds, WTN.jds, WTN.tds, WTN.ad, WTN.kui)
    End Sub
    ''' <summary>
    ''' Reverse of SetTabData_Dos: checkbox flag, active grid, radio pairs, mTau, passive grid, then
    ''' only the currently shown pile entry.
    ''' </summary>
    Private Sub GetTabData_Dos(ByRef jk As Kihon_Joken, ByRef sds As Doshitsu_Data, ByRef jds As Doshitsu_Data, ByRef tds() As Doshitsu_Data,
                               ByRef ad As Add_Data, ByRef kui As Kui_Joken)
        '-----土質データ
        If Chk_gm07(0).Checked = False Then
            jk.m_KuiDFlag = 0       '杭背面部分の開削を考慮しない
        End If

        If Chk_gm07(0).Checked = True Then    '杭値面部分の開削を考慮する場合
            jk.m_KuiDFlag = 1       '杭背面部分の開削を考慮する
        End If
        '主働土質
        '-----土質データ

        '主働土質
        Call Get_Grid_Sdos_Data(GridofSdos, sds)

        ' Anything other than button 0 being checked, including no button checked, stores 1.
        If Rbt_gm07(0).Checked = True Then   '考え方を従来の手法による
            sds.sw_Tosht = 0
        Else                                'スリップサークルによる
            sds.sw_Tosht = 1
        End If

        ' If neither button 2 nor 3 is checked, jk.sw_FShmn keeps its previous value.
        If Rbt_gm07(2).Checked = True Then
            jk.sw_FShmn = 0
        End If
        If Rbt_gm07(3).Checked = True Then
            jk.sw_FShmn = 1
        End If


        ' Val reads the leading number only, so "2.5m" gives 2.5 and an empty box gives 0.
        kui.mTau = Val(Txt_gm0700.Text)

        '受働土質
        Call Get_Grid_Jdos_Data(GridofJdos, jds)


        '棚杭

        Call Get_Grid_kdos_Data(GridofKdos, tds(g_ActiveKIndex))

    End Sub


    ''' <summary>
    ''' Builds the 13-column, 15-row active-side grid; the width and height computed here are later
    ''' overridden for width by Mk_Grid_Sdos_Area.
    ''' </summary>
    Private Sub Set_Grid_Sdos(Grid As AEC_GRID)

        Grid.BorderStyle = BorderStyle.None

        Grid.AEC_LineMenuFlag = True

        ' Columns 0 to 12 are addressed below, so the grid must end up with at least 13 columns;
        ' with 15 rows, Set_Grid_Sdos_Data can show at most 15 layers.
        Call Grid.Set_GridofRowCount_TxtAll(13)
        Grid.RowCount = 15
        Grid.ColumnHeadersHeightSizeMode =
        System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = _
            System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = _
            System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(1, "砂質土|粘性土", 0)
        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(7, "支○負×|支○負○|支持地盤|支×負○|支×負×", 0)
        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(8, "直接入力|k=1500N|N→kh図|道示N→k|道示E0→k|粘土qu→k|相関式", 0)

        '--WTN090609 スリッププレーン
        Call Grid.Set_GridofCol_ComboBox(12, "従来|ｽﾘｯﾌﾟﾚｲﾔ", 0)

        ' Start of the size sums: width 50 plus column widths 7 x 72 + 80 + 90 + 50 + 72 + 72 + 80
        ' = 998, height 64 plus 15 x 21 = 379.
        Grid.ColumnHeadersHeight = 64
        Grid.RowHeadersWidth = 50
        Dim H_hig As Single = Grid.ColumnHeadersHeight()
        Dim W_hig As Single = Grid.RowHeadersWidth()

        With Grid
            .Columns(0).Width = 72
            .Columns(1).Width = 72
            .Columns(2).Width = 72
            .Columns(3).Width = 72
            .Columns(4).Width = 72
            .Columns(5).Width = 72
            .Columns(6).Width = 72
            .Columns(7).Width = 80
            .Columns(8).Width = 90
            .Columns(9).Width = 50
            .Columns(10).Width = 72
            .Columns(11).Width = 72

            ' Column 12 is 80 wide, which is why Mk_Grid_Sdos_Area adds its width to 918 when it
            ' is shown.
            .Columns(12).Width = 80
        End With

        Dim i As Integer
        For i = 0 To Grid.Columns.Count - 1
            W_hig += Grid.Columns(i).Width
        Next

        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 21
            H_hig += Grid.Rows(i).Height
        Next

        Grid.AEC_HelpMsgTxt(0, 0) = "土層の上限の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "土層の種類を選択します"
        Grid.AEC_HelpMsgTxt(2, 0) = "単位体積重量[湿潤]を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "単位体積重量[飽和]を入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "内部摩擦角(度)を入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "粘土層の粘着基準線での粘着力C0を入力します"
        Grid.AEC_HelpMsgTxt(6, 0) = "粘土層の粘着勾配Kを入力します"
        Grid.AEC_HelpMsgTxt(7, 0) = "支持力の検討、負の周面摩擦の検討時の周面摩擦の作用を指定します"
        Grid.AEC_HelpMsgTxt(8, 0) = "地盤反力係数の計算方法を指定します"
        Grid.AEC_HelpMsgTxt(9, 0) = "土層のN値を入力します"
        Grid.AEC_HelpMsgTxt(10, 0) = "横方向地盤反力係数を入力します(K値の計算を直接入力を指定した場合に使用)"
        Grid.AEC_HelpMsgTxt(11, 0) = "地盤の変形係数を入力します(E0⇒Kh値(道路教示方書)を指定した場合)"
        Grid.AEC_HelpMsgTxt(12, 0) = "工法を選択します"


        Grid.Width = W_hig
        Grid.Height = H_hig

        Grid.Columns(0).HeaderCell.Value = "層上限標高"
        Grid.Columns(1).HeaderCell.Value = "土層種類"
        Grid.Columns(2).HeaderCell.Value = "単位体積重量[湿潤]"
        Grid.Columns(3).HeaderCell.Value = "単位体積重量[飽和]"
        Grid.Columns(4).HeaderCell.Value = "内部摩擦角(度)"
        Grid.Columns(5).HeaderCell.Value = "粘着力C0"
        Grid.Columns(6).HeaderCell.Value = "粘着勾配"
        Grid.Columns(7).HeaderCell.Value = "周面摩擦"
        Grid.Columns(8).HeaderCell.Value = "K値の計算方法"
        Grid.Columns(9).HeaderCell.Value = "N値"
        Grid.Columns(10).HeaderCell.Value = "地盤反力係数kh"
        Grid.Columns(11).HeaderCell.Value = "変形係数E0kh"
        ' WTN090603 スリップ追加（土層のデータへ追加
        Grid.Columns(12).HeaderCell.Value = "工法"

        Grid.Columns(0).DataPropertyName = "層上限標高"
        Grid.Columns(1).DataPropertyName = "土層種類"
        Grid.Columns(2).DataPropertyName = "単位体積重量[湿潤]"
        Grid.Columns(3).DataPropertyName = "単位体積重量[飽和]"
        Grid.Columns(4).DataPropertyName = "内部摩擦角(度)"
        Grid.Columns(5).DataPropertyName = "粘着力C0"
        Grid.Columns(6).DataPropertyName = "粘着勾配"
        Grid.Columns(7).DataPropertyName = "周面摩擦"
        Grid.Columns(8).DataPropertyName = "K値の計算方法"
        Grid.Columns(9).DataPropertyName = "N値"
        Grid.Columns(10).DataPropertyName = "地盤反力係数kh"
        Grid.Columns(11).DataPropertyName = "変形係数E0kh"
        ' WTN090603 スリップ追加（土層のデータへ追加
        Grid.Columns(12).DataPropertyName = "工法"


        '3.小数点以下の整数指定
        Grid.Set_KetaMoji(0, "#0.00", True)   '層上限標高

        Grid.Set_KetaMoji(2, "#0.000", True)   '単位体積重量
        Grid.Set_KetaMoji(3, "#0.000", True)   '単位体積重量
        Grid.Set_KetaMoji(4, "#0.0", True)
        Grid.Set_KetaMoji(5, "#0.000", True)   '粘着力C0
        Grid.Set_KetaMoji(6, "#0.000", True)   '粘着勾配
        Grid.Set_KetaMoji(9, "#0.0", True)
        Grid.Set_KetaMoji(10, "#0.0", True)
        Grid.Set_KetaMoji(11, "#0.0", True)


        Grid.Set_CellTVal(4, 1, "粘性土")
        Grid.Set_CellTVal(5, 1, "砂質土")
        Grid.Set_CellTVal(6, 1, "砂質土")

        ' Combo Box にはまる値を指定する。
        Grid.Set_CellTVal(10, 8, "k=1500N")
        Grid.Set_CellTVal(10, 8, "N→kh図")
        Grid.Set_CellTVal(10, 8, "道示N→k")
        Grid.Set_CellTVal(10, 8, "道示E0→k")
        Grid.Set_CellTVal(10, 8, "粘土qu→k")
        Grid.Set_CellTVal(10, 8, "相関式")

        Grid.Set_CellTVal(11, 8, "直接入力")
        Grid.Set_CellTVal(11, 8, "k=1500N")
        Grid.Set_CellTVal(11, 8, "N→kh図")
        Grid.Set_CellTVal(11, 8, "道示N→k")
        Grid.Set_CellTVal(11, 8, "粘土qu→k")
        Grid.Set_CellTVal(11, 8, "相関式")

        Grid.Set_CellTVal(12, 7, "支○負×")
        Grid.Set_CellTVal(12, 7, "支持地盤")
        Grid.Set_CellTVal(12, 7, "支×負×")

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

        ' Puts the current cell at column 0, row 0 without a highlight; any exception is
        ' swallowed, leaving the grid without that initial position.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Builds the 7-column passive-side grid; unlike the active-side grid it blocks adding,
    ''' deleting and resizing rows and columns.
    ''' </summary>
    Private Sub Set_Grid_Jdos(Grid As AEC_GRID)

        Grid.BorderStyle = BorderStyle.None

        Grid.AEC_LineMenuFlag = True

        Call Grid.Set_GridofRowCount_TxtAll(7)
        Grid.RowCount = 15
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False

        Grid.ColumnHeadersHeightSizeMode =
        System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = _
            System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = _
            System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(1, "砂質土|粘性土", 0)
        Grid.ColumnHeadersHeight = 64
        Grid.RowHeadersWidth = 50
        ' Width 50 + 7 x 72 = 554, height 64 + 15 x 21 = 379.
        Dim H_hig As Single = Grid.ColumnHeadersHeight()
        Dim W_hig As Single = Grid.RowHeadersWidth()
        With Grid
            .Columns(0).Width = 72
            .Columns(1).Width = 72
            .Columns(2).Width = 72
            .Columns(3).Width = 72
            .Columns(4).Width = 72
            .Columns(5).Width = 72
            .Columns(6).Width = 72
        End With
        Dim i As Integer
        For i = 0 To Grid.Columns.Count - 1
            W_hig += Grid.Columns(i).Width
        Next

        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 21
            H_hig += Grid.Rows(i).Height
        Next
        Grid.AEC_HelpMsgTxt(0, 0) = "土層の上限の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "土層の種類を選択します"
        Grid.AEC_HelpMsgTxt(2, 0) = "単位体積重量[湿潤]を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "単位体積重量[飽和]を入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "内部摩擦角(度)を入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "粘土層の粘着基準線での粘着力C0を入力します"
        Grid.AEC_HelpMsgTxt(6, 0) = "粘土層の粘着勾配Kを入力します"

        Grid.Width = W_hig
        Grid.Height = H_hig

        Grid.Columns(0).HeaderCell.Value = "層上限の標高"
        Grid.Columns(1).HeaderCell.Value = "土層"
        Grid.Columns(2).HeaderCell.Value = "単位体積重量[湿潤]"
        Grid.Columns(3).HeaderCell.Value = "単位体積重量[飽和]"
        Grid.Columns(4).HeaderCell.Value = "内部摩擦角(度)"
        Grid.Columns(5).HeaderCell.Value = "粘着力C0"
        Grid.Columns(6).HeaderCell.Value = "粘着勾配"

        Grid.Columns(0).DataPropertyName = "層上限の標高"
        Grid.Columns(1).DataPropertyName = "土層"
        Grid.Columns(2).DataPropertyName = "単位体積重量[湿潤]"
        Grid.Columns(3).DataPropertyName = "単位体積重量[飽和]"
        Grid.Columns(4).DataPropertyName = "内部摩擦角(度)"
        Grid.Columns(5).DataPropertyName = "粘着力C0"
        Grid.Columns(6).DataPropertyName = "粘着勾配"


        '3.小数点以下の整数指定
        Grid.Set_KetaMoji(0, "#0.00", True)   '層上限標高

        Grid.Set_KetaMoji(2, "#0.000", True)   '単位体積重量
        Grid.Set_KetaMoji(3, "#0.000", True)   '単位体積重量
        Grid.Set_KetaMoji(4, "#0.0", True)
        Grid.Set_KetaMoji(5, "#0.000", True)   '粘着力C0
        Grid.Set_KetaMoji(6, "#0.000", True)   '粘着勾配

        ' Combo Box にはまる値を指定する。
        Grid.Set_CellTVal(4, 1, "粘性土")
        Grid.Set_CellTVal(5, 1, "砂質土")
        Grid.Set_CellTVal(6, 1, "砂質土")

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
    ''' Builds the 10-column pile grid; sw is passed sw_SL and decides whether the last column
    ''' counts toward the grid width.
    ''' </summary>
    Private Sub Set_Grid_Kdos(Grid As AEC_GRID, ByVal sw As Integer)

        Grid.BorderStyle = BorderStyle.None

        Grid.AEC_LineMenuFlag = True

        ' Columns 0 to 9 are addressed below, so at least 10 columns are needed; 15 rows cap the
        ' layers per pile entry.
        Call Grid.Set_GridofRowCount_TxtAll(10)
        Grid.RowCount = 15
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode =
        System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = _
            System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = _
            System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(1, "砂質土|粘性土", 0)
        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(4, "支○負×|支○負○|支持地盤|支×負○|支×負×", 0)
        ' ComboBoxの列をつくる
        Call Grid.Set_GridofCol_ComboBox(5, "直接入力|k=1500N|N→kh図|道示N→k|道示E0→k|粘土qu→k|相関式", 0)
        Call Grid.Set_GridofCol_ComboBox(9, "従来|ｽﾘｯﾌﾟﾚｲﾔ", 0)

        Grid.ColumnHeadersHeight = 64
        Grid.RowHeadersWidth = 50
        ' Width 50 + 4 x 72 + 80 + 90 + 50 + 72 + 72 + 80 = 782, height 64 + 15 x 21 = 379.
        Dim H_hig As Single = Grid.ColumnHeadersHeight()
        Dim W_hig As Single = Grid.RowHeadersWidth()

        With Grid
            .Columns(0).Width = 72
            .Columns(1).Width = 72
            .Columns(2).Width = 72
            .Columns(3).Width = 72
            .Columns(4).Width = 80
            .Columns(5).Width = 90
            .Columns(6).Width = 50


            .Columns(7).Width = 72
            .Columns(8).Width = 72
            '工法
            .Columns(9).Width = 80
        End With

        Dim i As Integer
        For i = 0 To Grid.Columns.Count - 1
            W_hig += Grid.Columns(i).Width
        Next
        ' With sw = 0 the 80-wide column 9 is left out, giving 702; Mk_Grid_Kdos_Area hides that
        ' column in the same case.
        If sw = 0 Then
            W_hig -= Grid.Columns(9).Width
        End If

        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 21
            H_hig += Grid.Rows(i).Height
        Next
        Grid.AEC_HelpMsgTxt(0, 0) = "土層の上限の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "土層の種類を選択します"
        Grid.AEC_HelpMsgTxt(2, 0) = "粘土層の粘着基準線での粘着力C0を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "粘土層の粘着勾配Kを入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "支持力の検討、負の周面摩擦の検討時の周面摩擦の作用を指定します"
        Grid.AEC_HelpMsgTxt(5, 0) = "地盤反力係数の計算方法を指定します"
        Grid.AEC_HelpMsgTxt(6, 0) = "土層のN値を入力します"
        Grid.AEC_HelpMsgTxt(7, 0) = "横方向地盤反力係数を入力します(K値の計算を直接入力を指定した場合に使用)"
        Grid.AEC_HelpMsgTxt(8, 0) = "地盤の変形係数を入力します(E0⇒Kh値(道路教示方書)を指定した場合)"
        Grid.AEC_HelpMsgTxt(9, 0) = "工法を選択します"

        Grid.Width = W_hig
        Grid.Height = H_hig

        Grid.Columns(0).HeaderCell.Value = "層上限の標高"
        Grid.Columns(1).HeaderCell.Value = "土層"
        Grid.Columns(2).HeaderCell.Value = "粘着力C0"
        Grid.Columns(3).HeaderCell.Value = "粘着勾配"
        Grid.Columns(4).HeaderCell.Value = "周面摩擦"
        Grid.Columns(5).HeaderCell.Value = "K値の計算方法"
        Grid.Columns(6).HeaderCell.Value = "N値"
        Grid.Columns(7).HeaderCell.Value = "地盤反力係数kh"
        Grid.Columns(8).HeaderCell.Value = "変形係数E0"
        ' WTN090603 スリップ追加（土層のデータへ追加
        Grid.Columns(9).HeaderCell.Value = "工法"

        Grid.Columns(0).DataPropertyName = "層上限の標高"
        Grid.Columns(1).DataPropertyName = "土層"
        Grid.Columns(2).DataPropertyName = "粘着力C0"
        Grid.Columns(3).DataPropertyName = "粘着勾配"
        Grid.Columns(4).DataPropertyName = "周面摩擦"
        Grid.Columns(5).DataPropertyName = "K値の計算方法"
        Grid.Columns(6).DataPropertyName = "N値"
        Grid.Columns(7).DataPropertyName = "地盤反力係数kh"
        Grid.Columns(8).DataPropertyName = "変形係数E0"
        ' WTN090603 スリップ追加（土層のデータへ追加
        Grid.Columns(9).DataPropertyName = "工法"

        ' Combo Box にはまる値を指定する。
        Grid.Set_CellTVal(2, 1, "砂質土")
        Grid.Set_CellTVal(3, 1, "砂質土")


        ' Combo Box にはまる値を指定する。
        Grid.Set_CellTVal(7, 5, "k=1500N")
        Grid.Set_CellTVal(7, 5, "N→kh図")
        Grid.Set_CellTVal(7, 5, "道示N→k")
        Grid.Set_CellTVal(7, 5, "道示E0→k")
        Grid.Set_CellTVal(7, 5, "粘土qu→k")
        Grid.Set_CellTVal(7, 5, "相関式")

        Grid.Set_CellTVal(8, 5, "直接入力")
        Grid.Set_CellTVal(8, 5, "k=1500N")
        Grid.Set_CellTVal(8, 5, "N→kh図")
        Grid.Set_CellTVal(8, 5, "道示N→k")
        Grid.Set_CellTVal(8, 5, "粘土qu→k")
        Grid.Set_CellTVal(8, 5, "相関式")

        Grid.Set_CellTVal(9, 4, "支○負×")
        Grid.Set_CellTVal(9, 4, "支持地盤")
        Grid.Set_CellTVal(9, 4, "支×負×")

        '3.小数点以下の整数指定
        Grid.Set_KetaMoji(0, "#0.00", True)   '層上限標高

        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.0", True)
        Grid.Set_KetaMoji(7, "#0.0", True)
        Grid.Set_KetaMoji(8, "#0.0", True)

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        ' Any exception from placing the current cell is swallowed.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False

        Catch ex As Exception

        End Try


    End Sub

#Region "土質データの格納(DataSetから直接)"

    ''' <summary>
    ''' Loads the first dataset of Data into the WTN record that matches the grid's name and redraws
    ''' that grid; a grid with any other name changes nothing.
    ''' </summary>
    Public Sub Set_Grid_Dos_Data(ByVal Grid As AEC_GRID, ByVal Data As ASSoilData)

        Dim Index As Integer

        Select Case Grid.Name
            Case "GridofSdos"
                Index = 0
                ' Index is 0 in every branch, so only Data.Datasets(0) is ever read.
                WTN.sds.Get_Data_SoilDataset(Data.Datasets(Index))
                Call Set_Grid_Sdos_Data(Grid, WTN.sds)
            Case "GridofJdos"
                Index = 0
                WTN.jds.Get_Data_SoilDataset(Data.Datasets(Index))
                Call Set_Grid_Jdos_Data(Grid, WTN.jds)
            Case "GridofKdos"
                Index = 0
                ' For the pile grid only the entry at g_ActiveKIndex is replaced.
                WTN.tds(g_ActiveKIndex).Get_Data_SoilDataset(Data.Datasets(Index))
                Call Set_Grid_Kdos_Data(GridofKdos, WTN.tds(g_ActiveKIndex), g_ActiveKIndex)
        End Select

    End Sub

#End Region

#Region "土質データの格納"
    ''' <summary>
    ''' 主働側土質データをグリッドへセットをする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Sdos_Data(ByVal Grid As AEC_GRID,
                                   ByVal sds As Doshitsu_Data)

        ' Only rows 0 to sds.count - 1 are written below, so clearing first is what removes values
        ' left from previous, longer data.
        Grid.Dsp_Clear()

        With sds

            Dim i As Integer
            ' Writes one grid row per layer; sds.count above the grid's 15 rows would index past
            ' Grid.Rows.
            For i = 0 To .count - 1
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                ' "##0.00" gives two decimals, for example -2.5 becomes "-2.50".
                Grid.Rows(i).Cells(0).Value = Format(.lv(i), "##0.00") '層上部(標準面)
                ' A code other than 0 or 1 writes nothing, leaving the cell as Dsp_Clear left it.
                Select Case .mdsFlag(i)
                    Case 0
                        Grid.Rows(i).Cells(1).Value = "砂質土"
                    Case 1
                        Grid.Rows(i).Cells(1).Value = "粘性土"
                End Select
                Grid.Rows(i).Cells(2).Value = Format(.sgnm(i), "#0.000")
                Grid.Rows(i).Cells(3).Value = Format(.hgnm(i), "#0.000")
                Grid.Rows(i).Cells(4).Value = Format(.mfai(i), "#0.0")
                Grid.Rows(i).Cells(5).Value = Format(.c0(i), "#0.000")
                Grid.Rows(i).Cells(6).Value = Format(.ck(i), "#0.000")

                ' Codes 1 to 5 are the combo items in list order plus one; Get_Grid_Sdos_Data maps
                ' them back the same way, and any other code writes nothing.
                Select Case .fsw(i)
                    Case 1
                        Grid.Rows(i).Cells(7).Value = "支○負×"
                    Case 2
                        Grid.Rows(i).Cells(7).Value = "支○負○"
                    Case 3
                        Grid.Rows(i).Cells(7).Value = "支持地盤"
                    Case 4
                        Grid.Rows(i).Cells(7).Value = "支×負○"
                    Case 5
                        Grid.Rows(i).Cells(7).Value = "支×負×"
                End Select

                ' Codes 1 to 7 follow the seven items of the K-method combo in order.
                Select Case .ksw(i)
                    Case 1
                        Grid.Rows(i).Cells(8).Value = "直接入力"
                    Case 2
                        Grid.Rows(i).Cells(8).Value = "k=1500N"
                    Case 3
                        Grid.Rows(i).Cells(8).Value = "N→kh図"
                    Case 4
                        Grid.Rows(i).Cells(8).Value = "道示N→k"
                    Case 5
                        Grid.Rows(i).Cells(8).Value = "道示E0→k"
                    Case 6
                        Grid.Rows(i).Cells(8).Value = "粘土qu→k"
                    Case 7
                        Grid.Rows(i).Cells(8).Value = "相関式"
                End Select

                Grid.Rows(i).Cells(9).Value = Format(.Nt(i), "#0.0")
                Grid.Rows(i).Cells(10).Value = Format(.Kh(i), "#0.0")
                Grid.Rows(i).Cells(11).Value = Format(.E0(i), "#0.0")
                ' WTN090611（土層データへ名称の追加）
                Select Case .SLsw(i)
                    Case 1
                        Grid.Rows(i).Cells(12).Value = "従来"
                    Case 2
                        Grid.Rows(i).Cells(12).Value = "ｽﾘｯﾌﾟﾚｲﾔ"
                End Select

            Next
        End With

        ' Set after the rows are filled so the grid's row count equals the layer count.
        Grid.AEC_RowCount = sds.count
        Call Grid.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' 受働側土質データをグリッドへセットをする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Jdos_Data(ByVal Grid As AEC_GRID, ByVal jds As Doshitsu_Data)

        Grid.Dsp_Clear()

        With jds

            Dim i As Integer
            ' Same layout as the first seven columns of the active-side grid, with no pile-related
            ' columns.
            For i = 0 To .count - 1
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(.lv(i), "##0.00") '層上部(標準面)
                Select Case .mdsFlag(i)
                    Case 0
                        Grid.Rows(i).Cells(1).Value = "砂質土"
                    Case 1
                        Grid.Rows(i).Cells(1).Value = "粘性土"
                End Select
                Grid.Rows(i).Cells(2).Value = Format(.sgnm(i), "#0.000")
                Grid.Rows(i).Cells(3).Value = Format(.hgnm(i), "#0.000")
                Grid.Rows(i).Cells(4).Value = Format(.mfai(i), "#0.0")
                Grid.Rows(i).Cells(5).Value = Format(.c0(i), "#0.000")
                Grid.Rows(i).Cells(6).Value = Format(.ck(i), "#0.000")
             Next
        End With

        ' After this the current cell is reset with errors swallowed, as in the setup methods.
        Grid.AEC_RowCount = jds.count
        Call Grid.Set_GridofCellEditData()

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 棚杭側土質データをグリッドへセットをする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Kdos_Data(ByVal Grid As AEC_GRID, ByVal tds As Doshitsu_Data, ByVal Index As Integer)

        Grid.Dsp_Clear()

        With tds

            Dim i As Integer
            ' Same code tables as Set_Grid_Sdos_Data, but with no unit weights or friction angle,
            ' so c0 and ck move to columns 2 and 3 and the later fields shift left by four.
            For i = 0 To .count - 1
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(.lv(i), "##0.00") '層上部(標準面)
                Select Case .mdsFlag(i)
                    Case 0
                        Grid.Rows(i).Cells(1).Value = "砂質土"
                    Case 1
                        Grid.Rows(i).Cells(1).Value = "粘性土"
                End Select
                Grid.Rows(i).Cells(2).Value = Format(.c0(i), "#0.000")
                Grid.Rows(i).Cells(3).Value = Format(.ck(i), "#0.000")

                Select Case .fsw(i)
                    Case 1
                        Grid.Rows(i).Cells(4).Value = "支○負×"
                    Case 2
                        Grid.Rows(i).Cells(4).Value = "支○負○"
                    Case 3
                        Grid.Rows(i).Cells(4).Value = "支持地盤"
                    Case 4
                        Grid.Rows(i).Cells(4).Value = "支×負○"
                    Case 5
                        Grid.Rows(i).Cells(4).Value = "支×負×"
                End Select


                Select Case .ksw(i)
                    Case 1
                        Grid.Rows(i).Cells(5).Value = "直接入力"
                    Case 2
                        Grid.Rows(i).Cells(5).Value = "k=1500N"
                    Case 3
                        Grid.Rows(i).Cells(5).Value = "N→kh図"
                    Case 4
                        Grid.Rows(i).Cells(5).Value = "道示N→k"
                    Case 5
                        Grid.Rows(i).Cells(5).Value = "道示E0→k"
                    Case 6
                        Grid.Rows(i).Cells(5).Value = "粘土qu→k"
                    Case 7
                        Grid.Rows(i).Cells(5).Value = "相関式"
                End Select


                Grid.Rows(i).Cells(6).Value = Format(.Nt(i), "#0.0")
                Grid.Rows(i).Cells(7).Value = Format(.Kh(i), "#0.0")
                Grid.Rows(i).Cells(8).Value = Format(.E0(i), "#0.0")

                ' WTN090611（土層データへ名称の追加）
                Select Case .SLsw(i)
                    Case 1
                        Grid.Rows(i).Cells(9).Value = "従来"
                    Case 2
                        Grid.Rows(i).Cells(9).Value = "ｽﾘｯﾌﾟﾚｲﾔ"
                End Select

            Next

        End With


        ' Row count follows tds.count, so switching between pile entries with different layer
        ' counts changes the shown rows.
        Grid.AEC_RowCount = tds.count
        Call Grid.Set_GridofCellEditData()

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False

        Catch ex As Exception

        End Try


    End Sub

#End Region

#Region "土質データの取得"
    ''' <summary>
    ''' 主働側土質データをグリッドから取得をする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Get_Grid_Sdos_Data(ByVal Grid As AEC_GRID,
                                   ByRef sds As Doshitsu_Data)
        Dim i As Integer
        ' Commits an edit still open in a cell, so a value typed but not yet confirmed is read
        ' below.
        Grid.EndEdit()

        Dim n As Integer = 0
        ' Counts filled rows from the top and stops at the first blank elevation; rows 0 and 1
        ' filled, row 2 blank and row 3 filled gives n = 2 and row 3 is dropped. A cell holding
        ' Nothing compares equal to "" and also ends the count.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                n += 1
            Else
                Exit For
            End If
        Next
        ' The layer count always follows the grid, so deleting a row's elevation shortens the data
        ' from that row on.
        If sds.count <> n Then
            sds.count = n

        End If

        With sds
            For i = 0 To .count - 1

                .lv(i) = Val(Grid.Rows(i).Cells(0).Value)
                ' Text that matches neither soil type leaves mdsFlag(i) as it was, and the branch
                ' below then uses that old value.
                Select Case Grid.Rows(i).Cells(1).Value
                    Case "砂質土"
                        .mdsFlag(i) = 0
                    Case "粘性土"
                        .mdsFlag(i) = 1
                End Select
                .sgnm(i) = Val(Grid.Rows(i).Cells(2).Value)
                .hgnm(i) = Val(Grid.Rows(i).Cells(3).Value)

                ' A sandy layer keeps only the friction angle and zeroes c0 and ck; any other flag
                ' keeps c0 and ck and zeroes the angle, so a cohesive row showing 30.0 in column 4
                ' stores 0.
                Select Case .mdsFlag(i)
                    Case 0
                        .mfai(i) = Val(Grid.Rows(i).Cells(4).Value)
                        .c0(i) = 0.0#
                        .ck(i) = 0.0#
                    Case Else
                        .mfai(i) = 0.0#
                        .c0(i) = Val(Grid.Rows(i).Cells(5).Value)
                        .ck(i) = Val(Grid.Rows(i).Cells(6).Value)
                End Select

                ' Unmatched text leaves fsw(i) unchanged.
                Select Case Grid.Rows(i).Cells(7).Value
                    Case "支○負×"
                        .fsw(i) = 1
                    Case "支○負○"
                        .fsw(i) = 2
                    Case "支持地盤"
                        .fsw(i) = 3
                    Case "支×負○"
                        .fsw(i) = 4
                    Case "支×負×"
                        .fsw(i) = 5
                End Select

                ' Each method keeps N; Kh is kept only for direct input and E0 only for the
                ' E0-based method, the others are zeroed. Unmatched text leaves ksw, Nt, Kh and E0
                ' unchanged.
                Select Case Grid.Rows(i).Cells(8).Value
                    Case "直接入力"
                        .ksw(i) = 1
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = Val(Grid.Rows(i).Cells(10).Value)
                        .E0(i) = 0.0#
                    Case "k=1500N"
                        .ksw(i) = 2
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                    Case "N→kh図"
                        .ksw(i) = 3
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                    Case "道示N→k"
                        .ksw(i) = 4
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                    Case "道示E0→k"
                        .ksw(i) = 5
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = Val(Grid.Rows(i).Cells(11).Value)
                    Case "粘土qu→k"
                        .ksw(i) = 6
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                    Case "相関式"
                        .ksw(i) = 7
                        .Nt(i) = Val(Grid.Rows(i).Cells(9).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                End Select
                ' WTN090611（土層データへ名称の追加）
                Select Case Grid.Rows(i).Cells(12).Value
                    Case "従来"
                        .SLsw(i) = 1
                    Case "ｽﾘｯﾌﾟﾚｲﾔ"
                        .SLsw(i) = 2
                End Select

            Next
        End With

    End Sub

    ''' <summary>
    ''' 受働側土質データをグリッドから取得をする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Get_Grid_Jdos_Data(ByVal Grid As AEC_GRID,
                                   ByRef jds As Doshitsu_Data)
        Dim i As Integer
        ' Commits any open cell edit before the rows are counted.
        Grid.EndEdit()
        Dim n As Integer = 0
        ' Same counting rule as Get_Grid_Sdos_Data: stops at the first row with an empty
        ' elevation.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then

                n += 1
            Else
                Exit For
            End If
        Next
        If jds.count <> n Then
            jds.count = n
        End If
        With jds
            For i = 0 To .count - 1

                .lv(i) = Val(Grid.Rows(i).Cells(0).Value)
                Select Case Grid.Rows(i).Cells(1).Value
                    Case "砂質土"
                        .mdsFlag(i) = 0
                    Case "粘性土"
                        .mdsFlag(i) = 1
                End Select
                .sgnm(i) = Val(Grid.Rows(i).Cells(2).Value)
                .hgnm(i) = Val(Grid.Rows(i).Cells(3).Value)

                ' Same sandy/cohesive rule as the active side.
                Select Case .mdsFlag(i)
                    Case 0
                        .mfai(i) = Val(Grid.Rows(i).Cells(4).Value)
                        .c0(i) = 0.0#
                        .ck(i) = 0.0#
                    Case Else
                        .mfai(i) = 0.0#
                        .c0(i) = Val(Grid.Rows(i).Cells(5).Value)
                        .ck(i) = Val(Grid.Rows(i).Cells(6).Value)
                End Select

             Next
        End With
    End Sub

    ''' <summary>
    ''' 棚杭側土質データをグリッドから取得をする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Get_Grid_kdos_Data(ByVal Grid As AEC_GRID,
                                   ByRef tds As Doshitsu_Data)

        Dim i As Integer
        ' Commits any open cell edit before the rows are counted.
        Grid.EndEdit()
        Dim nyao As Integer = 0
        ' Same counting rule as the other two readers.
        For i = 0 To Grid.Rows.Count - 1

            If Grid.Rows(i).Cells(0).Value <> "" Then
                nyao += 1
            Else
                Exit For
            End If
        Next
        If tds.count <> nyao Then
            tds.count = nyao
        End If

        With tds
            For i = 0 To .count - 1

                .lv(i) = Val(Grid.Rows(i).Cells(0).Value)
                Select Case Grid.Rows(i).Cells(1).Value
                    Case "砂質土"
                        .mdsFlag(i) = 0
                    Case "粘性土"
                        .mdsFlag(i) = 1
                End Select

                ' Sandy layers store zero cohesion; other layers read c0 and ck from columns 2 and
                ' 3.
                Select Case .mdsFlag(i)
                    Case 0
                        .c0(i) = 0.0#
                        .ck(i) = 0.0#
                    Case Else
                        .c0(i) = Val(Grid.Rows(i).Cells(2).Value)
                        .ck(i) = Val(Grid.Rows(i).Cells(3).Value)
                End Select

                ' Code tables match Get_Grid_Sdos_Data, read from columns 4, 5 and 9 instead of 7,
                ' 8 and 12.
                Select Case Grid.Rows(i).Cells(4).Value
                    Case "支○負×"
                        .fsw(i) = 1
                    Case "支○負○"
                        .fsw(i) = 2
                    Case "支持地盤"
                        .fsw(i) = 3
                    Case "支×負○"
                        .fsw(i) = 4
                    Case "支×負×"
                        .fsw(i) = 5
                End Select

                ' N comes from column 6, Kh from column 7 and E0 from column 8; the zeroing rule
                ' per method is the same as on the active side.
                Select Case Grid.Rows(i).Cells(5).Value
                    Case "直接入力"
                        .ksw(i) = 1
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = Val(Grid.Rows(i).Cells(7).Value)
                        .E0(i) = 0.0#
                    Case "k=1500N"
                        .ksw(i) = 2
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = 0.0
                        .E0(i) = 0.0
                    Case "N→kh図"
                        .ksw(i) = 3
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = 0.0
                        .E0(i) = 0.0
                    Case "道示N→k"
                        .ksw(i) = 4
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = 0.0
                        .E0(i) = 0.0
                    Case "道示E0→k"
                        .ksw(i) = 5
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = Val(Grid.Rows(i).Cells(8).Value)
                    Case "粘土qu→k"
                        .ksw(i) = 6
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                    Case "相関式"
                        .ksw(i) = 7
                        .Nt(i) = Val(Grid.Rows(i).Cells(6).Value)
                        .Kh(i) = 0.0#
                        .E0(i) = 0.0#
                End Select

                ' WTN090611（土層データへ名称の追加）
                Select Case Grid.Rows(i).Cells(9).Value
                    Case "従来"
                        .SLsw(i) = 1
                    Case "ｽﾘｯﾌﾟﾚｲﾔ"
                        .SLsw(i) = 2
                End Select

            Next
        End With

    End Sub

#End Region


    ''' <summary>
    ''' Column 9 and panel Pnl_gm0703 are never visible together: sw_SL = 0 shows the panel, any
    ''' other value shows the column.
    ''' </summary>
    Private Sub Mk_Grid_Kdos_Area()

        If sw_SL = 0 Then
            Pnl_gm0703.Visible = True
            GridofKdos.Columns(9).Visible = False
        Else
            Pnl_gm0703.Visible = False
            GridofKdos.Columns(9).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Decides which active-grid columns show and sets a width that matches them, replacing the
    ''' width from Set_Grid_Sdos.
    ''' </summary>
    Private Sub Mk_Grid_Sdos_Area()

        If Chk_gm0700.Checked = True Then       '杭毎に土層定数を設定する場合
            ' 554 = 50 + 7 x 72, just the row header and columns 0 to 6.
            GridofSdos.Width = 554
            Pnl_gm0700.Visible = True
            Pnl_gm0701.Visible = False
            GridofSdos.Columns(7).Visible = False
            GridofSdos.Columns(8).Visible = False
            GridofSdos.Columns(9).Visible = False
            GridofSdos.Columns(10).Visible = False
            GridofSdos.Columns(11).Visible = False
            GridofSdos.Columns(12).Visible = False
        Else                                   '杭毎に土層定数を設定しない場合

            ' 918 = 554 + 80 + 90 + 50 + 72 + 72, that is columns 0 to 11.
            GridofSdos.Width = 918
            Pnl_gm0701.Visible = True
            ' Pnl_gm0701 was set visible just above; the sw_SL branch below may hide it again, so
            ' both panels end up visible for sw_SL = 0 and hidden otherwise.
            GridofSdos.Columns(7).Visible = True
            GridofSdos.Columns(8).Visible = True
            GridofSdos.Columns(9).Visible = True
            GridofSdos.Columns(10).Visible = True
            GridofSdos.Columns(11).Visible = True
            If sw_SL = 0 Then
                Pnl_gm0700.Visible = True
                Pnl_gm0701.Visible = True
                GridofSdos.Columns(12).Visible = False
            Else
                Pnl_gm0700.Visible = False
                Pnl_gm0701.Visible = False
                GridofSdos.Columns(12).Visible = True
                ' With column 12 at 80, the width becomes 998.
                GridofSdos.Width = 918 + GridofSdos.Columns(12).Width
            End If

        End If


    End Sub

    ''' <summary>
    ''' Runs both on user clicks and when SetTabData_Dos assigns the checkbox.
    ''' </summary>
    Private Sub Chk_Doshitu_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0700.CheckedChanged
        Call Mk_Grid_Sdos_Area()
        ' Refreshes the grid's edit data after columns have been shown or hidden.
        Call GridofSdos.Set_GridofCellEditData()

        ' Unlike the setup methods this is outside a Try, so any exception from placing the
        ' current cell reaches the caller.
        GridofSdos.CurrentCell = GridofSdos(0, 0)
        GridofSdos.CurrentCell.Selected = False
        GridofSdos.CurrentRow.Selected = False


        ' Gpb_gm0700 is usable only while the checkbox is unchecked.
        Gpb_gm0700.Enabled = Not Chk_gm0700.Checked         '杭毎に土層定数を設定する場合

        ' Same presence test as in SetTabData_Dos, so the page is neither added twice nor removed
        ' when absent.
        Dim ptr As Integer = 0
        For i As Integer = 0 To Tab_C007.TabPages.Count - 1   '既に存在する場合
            If Tab_C007.TabPages(i).Name = "Tab_P702" Then
                ptr = 1
            End If
        Next

        If Chk_gm0700.Checked = True Then       '杭毎に土層定数を設定する場合
            If ptr = 0 Then
                Tab_C007.TabPages.Add(Tab_P702)
            End If
        Else                                    '杭毎に土層定数を設定しない場合
            If ptr = 1 Then
                Tab_C007.TabPages.Remove(Tab_P702)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the pile grid to another entry: the grid is first saved into the old entry, then
    ''' the new entry is shown.
    ''' </summary>
    Private Sub Cmb_gm0700_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0700.SelectedIndexChanged

        Dim cmb As ComboBox = sender

        Dim n As Integer = WTN.kzh.count
        '前の杭情報を退避
        Dim p_ActiveKIndex As Integer = g_ActiveKIndex
        g_ActiveKIndex = cmb.SelectedIndex

        ' An index past the last pile row falls back to 0; for example n = 2 and index 3 gives 0.
        If g_ActiveKIndex > n - 1 Then
            g_ActiveKIndex = 0
        End If


        ' Must come before the Set call; reversed, the edits on screen would be lost.
        Call Get_Grid_kdos_Data(GridofKdos, WTN.tds(p_ActiveKIndex))

        Call Set_Grid_Kdos_Data(GridofKdos, _
                                WTN.tds(g_ActiveKIndex), _
                                g_ActiveKIndex)

    End Sub

    ''' <summary>
    ''' Moves the combo selection to the first, previous, next or last pile row; the combo's own
    ''' handler then saves and reloads the grid.
    ''' </summary>
    Private Sub Btn_KuiDoshituChange_Click(sender As Object, e As EventArgs) Handles Btn_gm0700.Click, Btn_gm0701.Click, Btn_gm0702.Click, Btn_gm0703.Click
        Dim BT As Button = sender
        ' Characters from the ninth on, so "Btn_gm0700" gives 0 and "Btn_gm0703" gives 3.
        Dim Index As Integer = Val(Mid(BT.Name, 9)) '実際の入力行

        Dim ptr As Integer = Cmb_gm0700.SelectedIndex

        ' With no selection, which SetTabData_Dos leaves when there are no pile rows, nothing
        ' moves.
        If ptr = -1 Then
            Exit Sub
        End If

        Select Case Index
            Case 0      '先頭行へ
                ptr = 0

            Case 1      '１行上へ
                ' Already on the first row, the clamp keeps it at 0.
                ptr -= 1
                If ptr < 0 Then
                    ptr = 0
                End If
            Case 2      '１行下へ
                ptr += 1
                ' Already on the last row, the clamp keeps it there.
                If ptr > Cmb_gm0700.Items.Count - 1 Then
                    ptr = Cmb_gm0700.Items.Count - 1
                End If
            Case 3      '終端行へ
                ptr = Cmb_gm0700.Items.Count - 1
        End Select

        ' Setting the same index as before raises no change event, so nothing is reloaded.
        Cmb_gm0700.SelectedIndex = ptr
    End Sub

    ''' <summary>
    ''' After a yes, copies the shown pile entry's layers into every other pile entry from 0 to
    ''' kzh.count - 1.
    ''' </summary>
    Private Sub Btn_DoshituCopy_Click(sender As Object, e As EventArgs) Handles Btn_gm0704.Click
        Dim r As Integer
        Dim msg As String
        Dim TITLE As String
        '読み込んでいるデータをコピー

        Dim n As Integer = WTN.kzh.count
        TITLE = "データのコピー"

        msg = "杭の土層データを現在表示している土層データでコピーします" & vbCr
        msg &= "よろしいですか？"
        ' Returns the user's choice; only Yes continues.
        r = AS_MSG_BOX.AS_MSG(msg,
                             MsgBoxStyle.YesNo + MsgBoxStyle.Question,
                             TITLE, Nothing)

        If r = MsgBoxResult.Yes Then
            ' Saves the grid first so the copy includes edits not yet stored.
            Call Get_Grid_kdos_Data(GridofKdos, WTN.tds(g_ActiveKIndex))

            For i As Integer = 0 To n - 1
                If i <> g_ActiveKIndex Then
                    ' Each array is cloned, so the target gets its own copy and later edits to one
                    ' entry do not change another; unit weights and friction angle are not copied,
                    ' matching the pile grid, which has no columns for them.
                    WTN.tds(i).lv = CType(WTN.tds(g_ActiveKIndex).lv.Clone, Double())
                    WTN.tds(i).mdsFlag = CType(WTN.tds(g_ActiveKIndex).mdsFlag.Clone, Integer())
                    WTN.tds(i).c0 = CType(WTN.tds(g_ActiveKIndex).c0.Clone, Double())
                    WTN.tds(i).ck = CType(WTN.tds(g_ActiveKIndex).ck.Clone, Double())
                    WTN.tds(i).fsw = CType(WTN.tds(g_ActiveKIndex).fsw.Clone, Integer())
                    WTN.tds(i).ksw = CType(WTN.tds(g_ActiveKIndex).ksw.Clone, Integer())
                    WTN.tds(i).Nt = CType(WTN.tds(g_ActiveKIndex).Nt.Clone, Double())
                    WTN.tds(i).Kh = CType(WTN.tds(g_ActiveKIndex).Kh.Clone, Double())
                    WTN.tds(i).E0 = CType(WTN.tds(g_ActiveKIndex).E0.Clone, Double())
                    WTN.tds(i).SLsw = CType(WTN.tds(g_ActiveKIndex).SLsw.Clone, Integer())

                    ' The layer count is copied as well so each target reads the same number of
                    ' layers from its cloned arrays.
                    WTN.tds(i).count = WTN.tds(g_ActiveKIndex).count
                End If

            Next

        End If
    End Sub

    ''' <summary>
    ''' Rewrites the box on leaving with two decimals: "2.5" becomes "2.50" and text that is not a
    ''' number becomes "0.00".
    ''' </summary>
    Private Sub Text_Leave000(sender As Object, e As EventArgs) Handles Txt_gm0700.Leave

        Dim txt = CType(sender, TextBox)

        txt.Text = Format(Val(txt.Text), "0.00")

    End Sub
    ''' <summary>
    ''' Toggles MD_TXT_SEL_FLG on each mouse press; Txt_gm_Enter resets it to False, so the next
    ''' press sets it True and selects all, and the press after that clears it and leaves the text
    ''' unselected.
    ''' </summary>
    Private Sub Txt_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles Txt_gm0700.MouseDown

        Dim txt As TextBox = sender

        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            txt.SelectAll()


        End If


    End Sub
    ''' <summary>
    ''' Shows the help message for this text box in stb1, built from numbers taken from the
    ''' control's name.
    ''' </summary>
    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                             Handles Txt_gm0700.Enter

        Dim txt As TextBox = sender
        ' For "Txt_gm0700", characters 7 and 8 give 7 and characters 9 and 10 give 0.
        Dim gno As Integer = Val(Mid(txt.Name, 7, 2))
        Dim nyao As Integer = Val(Mid(txt.Name, 9, 2))

        MD_TXT_SEL_FLG = False

        stb1.Text = Dsp_Msg.Disp_Msg(sender, gno, nyao)

    End Sub
    ''' <summary>
    ''' Starts the help program with a topic chosen from the button's name.
    ''' </summary>
    Private Sub Bt_Help000_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                    Handles Bt_Help070.Click, Bt_Help071.Click, Bt_Help072.Click


        Dim txt As Button = sender
        ' For "Bt_Help071", characters 8 and 9 give helpno 7 and character 10 gives PageNo 1, so
        ' the three buttons open pages 0, 1 and 2 of help number 7.
        Dim helpno As Integer = Val(Mid(txt.Name, 8, 2))
        Dim PageNo As Integer = Val(Mid(txt.Name, 10, 1))

        ' Process.Start runs the executable HlpEXE with the topic as its argument string.
        System.Diagnostics.Process.Start(Msg_List.HlpEXE, Msg_List.HlpNm(helpno, PageNo))

    End Sub


End Class
