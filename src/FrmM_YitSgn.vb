' Edits one tab of sheet-pile settings: the main sheet-pile type, several option switches, three
' stress values plus a Young's-modulus-style value, a checked list of user-defined piles, and a
' grid of steel-pipe pile sections. Set_Control_Yit must run first, because it fills the control
' arrays and builds the grid that every later method uses. SetTabData_Yit copies the shared WTN
' records into the controls, and GetTabData_Yit reads the controls back into the same records.
' Event handlers reformat numbers, show help text in stb1 and add or remove the free-pile and
' pipe-pile tab pages to match the chosen type. Text comparison mode makes the combo-text Select
' Case and the tab-name checks case-insensitive.
Option Compare Text
Imports SOLLAZA.include
Imports SOLLAZA.Set_List_Yit

Public Class FrmM_YitSgn
    ''' <summary>
    ''' Owned and assigned from outside. SetTabData_Yit and Txt_gm_Enter write to stb1, so stb1 must
    ''' be set before either runs.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel
    Public stb2 As ToolStripStatusLabel

    ''' <summary>
    ''' Index-addressable views over the designer controls, filled by Set_Control_Yit; until then
    ''' they are Nothing.
    ''' </summary>
    Private Txt_gm03() As TextBox
    Private Rbt_gm030() As RadioButton
    Private Rbt_gm031() As RadioButton
    Private Rbt_gm032() As RadioButton
    Private Rbt_gm033() As RadioButton
    Private Rbt_gm034() As RadioButton

    Private Sub FrmM_YitSgn_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Must be called once before any load or save, because both index these arrays and depend on
    ''' the grid layout built at the end.
    ''' </summary>
    Public Sub Set_Control_Yit()
        ReDim Txt_gm03(3)
        Txt_gm03(0) = Txt_gm0300
        Txt_gm03(1) = Txt_gm0301
        Txt_gm03(2) = Txt_gm0302
        Txt_gm03(3) = Txt_gm0303

        ReDim Rbt_gm030(4)
        Rbt_gm030(0) = Rbt_gm0300
        Rbt_gm030(1) = Rbt_gm0301
        Rbt_gm030(2) = Rbt_gm0302
        Rbt_gm030(3) = Rbt_gm0303
        Rbt_gm030(4) = Rbt_gm0304

        ReDim Rbt_gm031(2)
        Rbt_gm031(0) = Rbt_gm0310
        Rbt_gm031(1) = Rbt_gm0311
        Rbt_gm031(2) = Rbt_gm0312

        ReDim Rbt_gm032(1)
        Rbt_gm032(0) = Rbt_gm0320
        Rbt_gm032(1) = Rbt_gm0321

        ReDim Rbt_gm033(2)
        Rbt_gm033(0) = Rbt_gm0330
        Rbt_gm033(1) = Rbt_gm0331
        Rbt_gm033(2) = Rbt_gm0332

        ReDim Rbt_gm034(3)
        Rbt_gm034(0) = Rbt_gm0340
        Rbt_gm034(1) = Rbt_gm0341
        Rbt_gm034(2) = Rbt_gm0342
        Rbt_gm034(3) = Rbt_gm0343

        Set_Grid_Kyit(GridofKyit)
    End Sub

    ''' <summary>
    ''' Enables exactly one of the two panels: the second only when skijun is 3, the first for every
    ''' other value.
    ''' </summary>
    Private Sub SetTabDsp(ByVal jk As Kihon_Joken)

        Select Case jk.skijun        '常時・地震時 0:常時   1:地震時   2:両方   3:免許申請

            Case 3   '免許出願の場合
                Pnl_gm0300.Enabled = False
                Pnl_gm0301.Enabled = True
            Case Else
                Pnl_gm0300.Enabled = True
                Pnl_gm0301.Enabled = False
        End Select

        ' Hides the group only when sw_Kyit_dm is zero; any nonzero value shows it.
        If sw_Kyit_dm = 0 Then
            Gpb_gm0321.Visible = False
        Else
            Gpb_gm0321.Visible = True
        End If


    End Sub
    ''' <summary>
    ''' Updates panel state from the condition record before loading values, so the controls are
    ''' enabled correctly when they are filled.
    ''' </summary>
    Public Sub SetTabData_Yit()

        SetTabDsp(WTN.jk)

        SetTabData_Yit(WTN.zy, WTN.zky)
    End Sub

    Private Sub SetTabData_Yit(ByRef zy As Yaita_Kui_Joken, ByRef zky As Kokan_Joken)
        ' Clears any leftover status or help text from an earlier field.
        stb1.Text = ""
        stb2.Text = ""
        ' Codes 1–4 select buttons 0–3. Any other code selects button 4, including the 10 that
        ' GetTabData_Yit writes for that button.
        Select Case zy.yit_sw
            Case 1
                Rbt_gm030(0).Checked = True
            Case 2
                Rbt_gm030(1).Checked = True
            Case 3
                Rbt_gm030(2).Checked = True
            Case 4
                Rbt_gm030(3).Checked = True
            Case Else
                Rbt_gm030(4).Checked = True
        End Select

        ' An unknown code falls back to button 2, the same as code 3.
        Select Case zy.ugt_sw
            Case 1
                Rbt_gm031(0).Checked = True
            Case 2
                Rbt_gm031(1).Checked = True
            Case 3
                Rbt_gm031(2).Checked = True
            Case Else
                Rbt_gm031(2).Checked = True
        End Select

        ' Each group first checks button 0 and then moves the check if the code matches, so
        ' unexpected codes show the first option. The array index differs from the group:
        ' sgma_sw(0) drives group 032, sgma_sw(2) drives group 033, and sgma_sw(1) drives group
        ' 034.
        Rbt_gm032(0).Checked = True
        If zy.sgma_sw(0) = 2 Then
            Rbt_gm032(1).Checked = True
        End If

        Rbt_gm033(0).Checked = True
        If zy.sgma_sw(2) = 2 Then
            Rbt_gm033(1).Checked = True
        End If
        If zy.sgma_sw(2) = 3 Then
            Rbt_gm033(2).Checked = True
        End If

        Rbt_gm034(0).Checked = True
        If zy.sgma_sw(1) = 2 Then
            Rbt_gm034(1).Checked = True
        End If
        If zy.sgma_sw(1) = 3 Then
            Rbt_gm034(2).Checked = True
        End If
        If zy.sgma_sw(1) = 4 Then
            Rbt_gm034(3).Checked = True
        End If

        ' Each value is shown with one decimal place, the same format Text_Leave00 applies later.
        Txt_gm03(0).Text = Format(zy.sgma(0), "0.0")
        Txt_gm03(1).Text = Format(zy.sgma(1), "0.0")
        Txt_gm03(2).Text = Format(zy.sgma(2), "0.0")
        Txt_gm03(3).Text = Format(zy.yng, "0.0")

        Set_List_NiniYaita(lst_yit)

        Set_Grid_Kyit_Data(GridofKyit, zky)

        ' Only codes 0 and 1 are mapped. Any other value leaves both buttons as they were.
        Select Case zy.sw_Kyit_Dmn
            Case 0
                Rbt_gm0344.Checked = True
            Case 1
                Rbt_gm0345.Checked = True
        End Select
    End Sub

    Public Sub GetTabData_Yit()
        GetTabData_Yit(WTN.zy, WTN.ny, WTN.Nya, WTN.zky)
    End Sub

    ''' <summary>
    ''' Reverses SetTabData_Yit, writing straight into the caller's records through ByRef.
    ''' </summary>
    Private Sub GetTabData_Yit(ByRef zy As Yaita_Kui_Joken, ByRef ny As NiniYaita_Joken, ByRef Nya As Yaita_Data, ByRef zky As Kokan_Joken)
        Dim s(3) As String
        Dim ii As Integer

        ' Starts at 1 so that a state with no button checked still gives a valid code. The checks
        ' run in the order 0, 1, 4, 2, 3, and the last checked button wins. Button 4 stores 10,
        ' not 5; for example, if Rbt_gm030(4) is checked, yit_sw becomes 10.
        zy.yit_sw = 1
        If Rbt_gm030(0).Checked = True Then
            zy.yit_sw = 1
        End If
        If Rbt_gm030(1).Checked = True Then
            zy.yit_sw = 2
        End If
        If Rbt_gm030(4).Checked = True Then
            zy.yit_sw = 10
        End If
        If Rbt_gm030(2).Checked = True Then
            zy.yit_sw = 3
        End If
        If Rbt_gm030(3).Checked = True Then
            zy.yit_sw = 4
        End If
        zy.ugt_sw = 1
        If Rbt_gm031(0).Checked = True Then
            zy.ugt_sw = 1
        End If
        If Rbt_gm031(1).Checked = True Then
            zy.ugt_sw = 2
        End If
        If Rbt_gm031(2).Checked = True Then
            zy.ugt_sw = 3
        End If
        ' Uses the same crossed index mapping as the load: group 032 goes to sgma_sw(0), group 033
        ' to sgma_sw(2), and group 034 to sgma_sw(1).
        zy.sgma_sw(0) = 1
        If Rbt_gm032(1).Checked Then
            zy.sgma_sw(0) = 2
        End If
        zy.sgma_sw(2) = 1
        If Rbt_gm033(1).Checked Then
            zy.sgma_sw(2) = 2
        End If
        If Rbt_gm033(2).Checked Then
            zy.sgma_sw(2) = 3
        End If
        zy.sgma_sw(1) = 1
        If Rbt_gm034(1).Checked Then
            zy.sgma_sw(1) = 2
        End If
        If Rbt_gm034(2).Checked Then
            zy.sgma_sw(1) = 3
        End If
        If Rbt_gm034(3).Checked Then
            zy.sgma_sw(1) = 4
        End If
        ' Val reads only a leading number, so blank or non-numeric text is stored as 0.
        zy.sgma(0) = Val(Txt_gm03(0).Text)
        zy.sgma(1) = Val(Txt_gm03(1).Text)
        zy.sgma(2) = Val(Txt_gm03(2).Text)
        zy.yng = Val(Txt_gm03(3).Text)
        ' The two ID lists are rebuilt from scratch on every save. Checked entries with dsw 0 go
        ' to kyno and all others go to ayno, each in list order.
        ny.kycc = 0
        ny.aycc = 0
        ' Entries numbered 0 or less have no row in lst_yit; ListPos gives each other entry's row.
        For ii = 0 To Nya.count - 1
            If Nya.no(ii) > 0 AndAlso lst_yit.GetItemChecked(ListPos(Nya, ii)) = True Then
                If Nya.dsw(ii) = 0 Then
                    ny.kyno(ny.kycc) = Nya.no(ii)
                    ny.kycc = ny.kycc + 1
                Else
                    ny.ayno(ny.aycc) = Nya.no(ii)
                    ny.aycc = ny.aycc + 1
                End If
            End If
        Next

        Get_Grid_Kyit_Data(GridofKyit, zky)

        ' Any state other than Rbt_gm0344 checked, including neither button checked, is saved as
        ' 1.
        If Rbt_gm0344.Checked Then
            zy.sw_Kyit_Dmn = 0
        Else
            zy.sw_Kyit_Dmn = 1
        End If


    End Sub

    ''' <summary>
    ''' Fixes the pipe-pile grid at 7 columns and 10 rows. Column 2 is a combo whose six items, in
    ''' list order, are the five joint presets followed by direct-entry of the effective spacing.
    ''' Set_Grid_Kyit_Data depends on that order.
    ''' </summary>
    Private Sub Set_Grid_Kyit(ByVal Grid As GARDENIA_GRID)
        '鋼管矢板指定
        Grid.BorderStyle = BorderStyle.None
        Grid.GARDENIA_LineMenuFlag = True

        Grid.Set_GridofRowCount_TxtAll(7) 'MAX列数
        Grid.RowCount = 10          'MAX行数
        Grid.AllowUserToAddRows = False                                 'ユーザーによる行の追加を許可するかどうか
        Grid.AllowUserToDeleteRows = False                              '               行の削除
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter 'データヘッダー項目
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '列項目
        Grid.Set_GridofCol_ComboBox(2, "二港湾型(L-T型)[L-65×65×8]|二港湾型(L-T型)[L-75×75×9]|" & _
                                       "二港湾型(L-T型)[L-100×75×10]|パイプ型(P-T型)[φ165.2×t9.0]|パイプ型(P-P型)[φ165.2×t11.0]|継手有効間隔入力", 0)

        Grid.ColumnHeadersHeight = 46           '列ヘッダー高さ
        Grid.RowHeadersWidth = 51

        Dim ii As Integer
        ' The header height and row-header width are starting sums, so the grid is sized to fit
        ' all cells exactly. Width is 51 + 6×75 + 260 = 761; height is 46 + 10×21 = 256.
        Dim rhig As Single = Grid.ColumnHeadersHeight     '行　高さ
        Dim chig As Single = Grid.RowHeadersWidth         '列幅
        Grid.Columns(0).Width = 75
        Grid.Columns(1).Width = 75
        Grid.Columns(2).Width = 260
        Grid.Columns(3).Width = 75
        Grid.Columns(4).Width = 75
        Grid.Columns(5).Width = 75
        Grid.Columns(6).Width = 75

        For ii = 0 To Grid.Columns.Count - 1
            chig = chig + Grid.Columns(ii).Width
        Next

        For ii = 0 To Grid.Rows.Count - 1
            Grid.Rows(ii).Height = 21
            rhig = rhig + Grid.Rows(ii).Height     '行　高さ
        Next

        ' Sets a display format for each numeric column. Column 2 is the combo and is left out.
        Grid.Set_KetaMoji(0, "#0.0", True)
        Grid.Set_KetaMoji(1, "#0.0", True)
        Grid.Set_KetaMoji(3, "#0.0", True)
        Grid.Set_KetaMoji(4, "#0", True)
        Grid.Set_KetaMoji(5, "#0", True)
        Grid.Set_KetaMoji(6, "#0.0", True)

        Grid.Columns(0).HeaderCell.Value = "外径(mm)"
        Grid.Columns(1).HeaderCell.Value = "厚さ(mm)"
        Grid.Columns(2).HeaderCell.Value = "矢板の継手"
        Grid.Columns(3).HeaderCell.Value = "継手の有効間隔(mm)"
        Grid.Columns(4).HeaderCell.Value = "断面二次モーメント(cm⁴/m)"
        Grid.Columns(5).HeaderCell.Value = "断面係数(cm³/m)"
        Grid.Columns(6).HeaderCell.Value = "断面積(cm²/m)"

        '行ごとヘルプメッセージと大きさ
        Grid.GARDENIA_HelpMsgTxt(0, 0) = "鋼管矢板の外径を入力します"
        Grid.GARDENIA_HelpMsgTxt(1, 0) = "鋼管矢板の厚みを入力します"
        Grid.GARDENIA_HelpMsgTxt(2, 0) = "矢板の継手の型を選択します"
        Grid.GARDENIA_HelpMsgTxt(3, 0) = "矢板の継手で継手有効間隔入力を選択した場合に継手の有効間隔を直接入力します"
        Grid.GARDENIA_HelpMsgTxt(4, 0) = "鋼管矢板の断面二次モーメントを入力します"
        Grid.GARDENIA_HelpMsgTxt(5, 0) = "鋼管矢板の断面係数を入力します"
        Grid.GARDENIA_HelpMsgTxt(6, 0) = "鋼管矢板の断面積を入力します"

        'ComboBox
        Grid.Set_CellTVal(3, 2, "二港湾型(L-T型)[L-65×65×8]")
        Grid.Set_CellTVal(3, 2, "二港湾型(L-T型)[L-75×75×9]")
        Grid.Set_CellTVal(3, 2, "二港湾型(L-T型)[L-100×75×10]")
        Grid.Set_CellTVal(3, 2, "パイプ型(P-T型)[φ165.2×t9.0]")
        Grid.Set_CellTVal(3, 2, "パイプ型(P-P型)[φ165.2×t11.0]")

        Grid.Width = chig                                               '列幅
        Grid.Height = rhig                                              '行幅
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True

        ' Clears the initial highlight. Any exception from setting the current cell is swallowed,
        ' so setup continues.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False       'データ選択
            Grid.CurrentRow.Selected = False       'データ選択
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from the section record. It first blanks every cell and row header, so rows
    ''' beyond zly.count show nothing. zly.count must not exceed the 10 grid rows.
    ''' </summary>
    Private Sub Set_Grid_Kyit_Data(ByVal Grid As GARDENIA_GRID, ByVal zly As Kokan_Joken)
        Dim ij As Integer
        Dim ii As Integer
        Dim bs As BindingSource
        ' cind maps a stored joint code to its combo list position. Codes 0–5 go to positions 5,
        ' 0, 3, 4, 1, 2. For example, code 2 goes to position 3, the P-T pipe joint. A code
        ' outside 0–5 has no entry.
        Dim cind(5) As Integer
        For ij = 0 To Grid.RowCount - 1
            For ii = 0 To Grid.ColumnCount - 1
                Grid.Rows(ij).Cells(ii).Value = ""
                Grid.Rows(ij).HeaderCell.Value = ""
            Next
        Next


        For ij = 0 To zly.count - 1
            Grid.Rows(ij).HeaderCell.Value = CStr(ij + 1)
            Grid.Rows(ij).Cells(0).Value = Format(zly.gk(ij), "#0.0")      '外径(mm)
            Grid.Rows(ij).Cells(1).Value = Format(zly.at(ij), "#0.0")       '厚さ(mm)
            If TypeOf Grid.Columns(2) Is DataGridViewComboBoxColumn Then
                bs = CType(CType(Grid.Columns(2), DataGridViewComboBoxColumn).DataSource, BindingSource)
                cind(0) = 5
                cind(1) = 0
                cind(2) = 3
                cind(3) = 4
                cind(4) = 1
                cind(5) = 2
                Grid.Rows(ij).Cells(2).Value = bs.List(cind(zly.tg(ij)))
            End If
            Grid.Rows(ij).Cells(3).Value = Format(zly.ty(ij), "#0.0")       '継手の有効間隔(mm)
            Grid.Rows(ij).Cells(4).Value = Format(zly.m_I(ij), "#0")        '断面二次モーメント(cm⁴/m)
            Grid.Rows(ij).Cells(5).Value = Format(zly.m_Z(ij), "#0")     '断面係数(cm³/m)
            Grid.Rows(ij).Cells(6).Value = Format(zly.m_A(ij), "#0.0")       '断面積(cm²/m)

        Next
        ' Tells the grid how many rows hold data, then commits the cell values.
        Grid.GARDENIA_RowCount = zly.count
        Grid.Set_GridofCellEditData()
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False       'データ選択
            Grid.CurrentRow.Selected = False       'データ選択
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the section record from the grid. The joint text is turned back into codes that
    ''' mirror cind in Set_Grid_Kyit_Data.
    ''' </summary>
    Private Sub Get_Grid_Kyit_Data(ByVal Grid As GARDENIA_GRID, ByRef zly As Kokan_Joken)
        Dim ij As Integer
        Dim ct As Integer
        ' Commits any cell still being edited, so a value typed just before saving is counted.
        Grid.EndEdit()
        ct = 0
        ' Counts only the unbroken run of rows from the top that have an outer diameter. For
        ' example, if rows 0 and 1 are filled, row 2 is blank and row 3 is filled, the count is 2
        ' and row 3 is ignored.
        For ij = 0 To Grid.Rows.Count - 1
            If Grid.Rows(ij).Cells(0).Value <> "" Then
                ct = ct + 1
            Else
                Exit For
            End If
        Next

        If zly.count <> ct Then
            zly.count = ct
        End If

        For ij = 0 To zly.count - 1
            zly.gk(ij) = Val(Grid.Rows(ij).Cells(0).Value)      '外径(mm)
            zly.at(ij) = Val(Grid.Rows(ij).Cells(1).Value)       '厚さ(mm)
            ' Text that matches none of the six items leaves the row's previous tg unchanged.
            Select Case Grid.Rows(ij).Cells(2).Value
                Case "継手有効間隔入力"
                    zly.tg(ij) = 0
                Case "二港湾型(L-T型)[L-65×65×8]"
                    zly.tg(ij) = 1
                Case "パイプ型(P-T型)[φ165.2×t9.0]"
                    zly.tg(ij) = 2
                Case "パイプ型(P-P型)[φ165.2×t11.0]"
                    zly.tg(ij) = 3
                Case "二港湾型(L-T型)[L-75×75×9]"
                    zly.tg(ij) = 4
                Case "二港湾型(L-T型)[L-100×75×10]"
                    zly.tg(ij) = 5
            End Select
            zly.ty(ij) = Val(Grid.Rows(ij).Cells(3).Value)       '継手の有効間隔(mm)
            zly.m_I(ij) = Val(Grid.Rows(ij).Cells(4).Value)       '断面二次モーメント(cm⁴/m)
            zly.m_Z(ij) = Val(Grid.Rows(ij).Cells(5).Value)       '断面係数(cm³/m)
            zly.m_A(ij) = Val(Grid.Rows(ij).Cells(6).Value)       '断面積(cm²/m)

        Next
    End Sub

#Region "イベント処理"
    ''' <summary>
    ''' Normalises each value box to one decimal place when focus leaves it. Non-numeric text
    ''' becomes 0.0, so what the user sees matches what GetTabData_Yit will read with Val.
    ''' </summary>
    Private Sub Text_Leave00(sender As Object, e As EventArgs) Handles _
        Txt_gm0300.Leave, Txt_gm0301.Leave, Txt_gm0302.Leave, Txt_gm0303.Leave


        Dim txtbox As TextBox
        txtbox = CType(sender, TextBox)
        txtbox.Text = Format(Val(txtbox.Text), "0.0")

    End Sub

    ''' <summary>
    ''' Txt_gm_Enter resets the shared flag, so the first mouse press after the box gains focus
    ''' selects all text. The next press clears the flag and leaves normal caret placement. Later
    ''' presses keep alternating.
    ''' </summary>
    Private Sub Txt_MouseDown(sender As Object, e As EventArgs) Handles _
        Txt_gm0300.MouseDown, Txt_gm0301.MouseDown, Txt_gm0302.MouseDown, Txt_gm0303.MouseDown
        Dim txt As TextBox = CType(sender, TextBox)
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            txt.SelectAll()
        End If
    End Sub

    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) _
        Handles Txt_gm0301.Enter, Txt_gm0302.Enter, Txt_gm0303.Enter, _
        Txt_gm0300.Enter

        Dim ID1, ID2 As Integer
        Dim txt As TextBox = CType(sender, TextBox)
        ' The two IDs are taken from fixed positions in the control name. For example,
        ' "Txt_gm0301" gives characters 7–8 "03" and 9–10 "01", which makes ID1 = 3 and ID2 = 1
        ' for Disp_Msg.
        ID1 = Val(Mid(txt.Name, 7, 2))
        ID2 = Val(Mid(txt.Name, 9, 2))
        MD_TXT_SEL_FLG = False
        stb1.Text = Disp_Msg(sender, ID1, ID2)

    End Sub

    ''' <summary>
    ''' Runs whenever any of the five type buttons changes checked state.
    ''' </summary>
    Private Sub Rbt_ZenmenYaita_CheckedChanged(sender As Object, e As EventArgs) Handles _
        Rbt_gm0300.CheckedChanged, Rbt_gm0301.CheckedChanged, Rbt_gm0302.CheckedChanged, _
        Rbt_gm0303.CheckedChanged, Rbt_gm0304.CheckedChanged
        Dim ID As Integer
        Dim Rbt As RadioButton
        Dim ir As Integer
        Dim fg As Integer

        Rbt = CType(sender, RadioButton)
        ' Characters 9–10 of the name give the button index; for example, "Rbt_gm0302" gives 2.
        ' Index 0 alone enables group 0315. Index 4 enables only 0318. Indices 1 and 2 enable
        ' 0317, and index 2 also enables 0318. Index 3 enables only 0319.
        ID = Val(Mid(Rbt.Name, 9, 2))
        Select Case ID
            Case 0, 1, 4
                If ID = 0 Then
                    Gpb_gm0315.Enabled = True
                Else
                    Gpb_gm0315.Enabled = False
                End If
                If ID = 4 Then   'ハット形矢板
                    Gpb_gm0317.Enabled = False
                    Gpb_gm0318.Enabled = True
                    Gpb_gm0319.Enabled = False
                Else
                    Gpb_gm0317.Enabled = True
                    Gpb_gm0318.Enabled = False
                    Gpb_gm0319.Enabled = False
                End If


            Case 2
                Gpb_gm0315.Enabled = False
                Gpb_gm0317.Enabled = True
                Gpb_gm0318.Enabled = True
                Gpb_gm0319.Enabled = False
            Case 3
                Gpb_gm0315.Enabled = False
                Gpb_gm0317.Enabled = False
                Gpb_gm0318.Enabled = False
                Gpb_gm0319.Enabled = True
        End Select


        '任意矢板タブページ
        fg = 0
        ' Tab pages are looked up by name on each call. Adding only when missing and removing only
        ' when present means repeated events cannot duplicate a page. A re-added page always goes
        ' to the end of the tab strip.
        For ir = 0 To Tab_C003.TabPages.Count - 1
            If Tab_C003.TabPages.Item(ir).Name = "Tab_P302" Then
                fg = 1
            End If
        Next
        ' These branches test Rbt_gm0302's Checked state rather than the sender, so the free-pile
        ' page follows the current selection whichever button raised the event.
        If Rbt_gm0302.Checked Then
            If fg = 0 Then
                'タブの末尾に追加
                Tab_C003.TabPages.Add(Tab_P302)
            End If
        Else
            If fg = 1 Then
                'タブを削除
                Tab_C003.TabPages.Remove(Tab_P302)
            End If
        End If

        '鋼管矢板タブページ
        fg = 0
        For ir = 0 To Tab_C003.TabPages.Count - 1
            If Tab_C003.TabPages.Item(ir).Name = "Tab_P303" Then
                fg = 1
            End If
        Next
        ' The pipe-pile page is kept in step with Rbt_gm0303 in the same way.
        If Rbt_gm0303.Checked Then
            If fg = 0 Then
                'タブの末尾に追加
                Tab_C003.TabPages.Add(Tab_P303)
            End If
        Else
            If fg = 1 Then
                'タブを削除
                Tab_C003.TabPages.Remove(Tab_P303)
            End If
        End If

    End Sub

    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) _
        Handles Bt_Help030.Click, Bt_Help031.Click, Bt_Help032.Click
        Dim Bt As Button
        Dim ID1, ID2 As Integer
        Bt = CType(sender, Button)
        ' The help IDs come from name positions. For example, "Bt_Help031" gives characters 8–9
        ' "03" and character 10 "1", so ID1 = 3 and ID2 = 1. The help executable is then started
        ' with that topic as its argument.
        ID1 = Val(Mid(Bt.Name, 8, 2))
        ID2 = Val(Mid(Bt.Name, 10, 1))
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(ID1, ID2))
    End Sub

#End Region

End Class
