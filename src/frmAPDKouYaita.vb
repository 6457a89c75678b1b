' Shows a list of sheet-pile records in a grid so the user can edit them, and writes the edited
' list back into the shared include.WTN.Nya table. On load, the active Nya entries (dsw = 1 and no
' > 0) are copied into the include.WTN.KOU buffer and then into the grid. OK reads the grid back
' into KOU and rejects duplicate names. It then negates the no of Nya entries whose names
' vanished, gives unused numbers to new names, calls Get_KoYaita_Data(Path) and appends KOU to
' Nya. Import rebuilds KOU and the grid from the table after file reads. SetPath must run before
' OK or Import, since both pass Path on. Option Compare Text makes the name comparisons and the
' Select Case text match case-insensitive.
Option Compare Text

Public Class frmAPDKouYaita
    ''' <summary>
    ''' Stays Nothing until SetPath is called; it is used as the import dialog's start folder and is
    ''' passed to Get_KoYaita_Data.
    ''' </summary>
    Dim Path As String
    Public Sub SetPath(ByVal cPath As String)
        Path = cPath
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' The grid is laid out here, in the constructor, so its rows and columns exist before the
        ' Load handler fills them.
        Set_Grid_APDKKY(GridofAPDKKnY) 'グリッド設定

    End Sub

    Private Sub Set_Grid_APDKKY(ByVal Grid As GARDENIA_GRID)
        '============================================================================
        'Chang History
        '	V2.00	2012.12.28	②	２桁までの整数しか入力出来ない 不具合の対応
        '============================================================================

        Grid.Set_GridofRowCount_TxtAll(6)
        ' These three texts must match, character for character, the strings written in
        ' Set_Grid_APDKKY_Data and the Select Case in Get_Grid_APDKKY_Data, or a loaded type would
        ' not map back to its ysw value.
        Grid.Set_GridofCol_ComboBox(1, "Ｕ形矢板|Ｚ形矢板|ハット形矢板", 0)

        Dim i As Integer
        Dim GLineSum As Long
        Dim GColSum As Long

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter 'V2.00②
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  'V2.00②
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 60 '2333、2334対応
        Grid.Top = Pnl_gm0200.Top

        Grid.Columns(0).Width = 252
        Grid.Columns(1).Width = 109
        Grid.Columns(2).Width = 109
        Grid.Columns(3).Width = 109
        Grid.Columns(4).Width = 109
        Grid.Columns(5).Width = 109

        ' The grid has a fixed thirty rows, and the fill loop writes one row per KOU record with
        ' no bounds check, so the record count must stay within this.
        Grid.RowCount = 30
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next i
        Grid.RowHeadersWidth = 50
        ' The patterns for columns 2 to 5 match the Format masks used when those columns are
        ' filled.
        Grid.Set_KetaMoji(2, "#0", True)
        Grid.Set_KetaMoji(3, "#0", True)
        Grid.Set_KetaMoji(4, "#0", True)
        Grid.Set_KetaMoji(5, "#0.0", True)

        ' The grid is sized to show every visible column plus ten rows. With the widths above and
        ' all six columns visible, width = 50 + 252 + 5 × 109 + 18 = 865 and height = 60 + 10 × 21
        ' = 270, so rows past the tenth scroll.
        GLineSum = Grid.RowHeadersWidth
        GColSum = Grid.ColumnHeadersHeight
        For i = 0 To Grid.ColumnCount - 1
            If Grid.Columns(i).Visible = True Then
                GLineSum = GLineSum + Grid.Columns(i).Width
            End If
        Next i
        i = 0
        GColSum = GColSum + (Grid.Rows(i).Height * 10)

        Grid.BorderStyle = BorderStyle.None
        Grid.Width = GLineSum + 18
        Grid.Height = GColSum

        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        Grid.GARDENIA_LineNoFlag = True

        Grid.GARDENIA_EnterFlg = True
        Grid.GARDENIA_LineMenuFlag = True      'V1.0.5⑥追加
    End Sub

    Private Sub frmAPDKouYaita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n As Integer

        include.WTN.KOU.count = 0
        include.WTN.KOU.Init()

        For n = 0 To include.WTN.Nya.count - 1
            ' Entries with a zero or negated no are skipped, so records dropped by an earlier OK
            ' never come back into the list.
            If ((include.WTN.Nya.dsw(n) = 1) And (include.WTN.Nya.no(n) > 0)) Then
                include.WTN.KOU.no(include.WTN.KOU.count) = include.WTN.Nya.no(n)
                include.WTN.KOU.nm(include.WTN.KOU.count) = include.WTN.Nya.nm(n)
                include.WTN.KOU.ii(include.WTN.KOU.count) = include.WTN.Nya.ii(n)
                include.WTN.KOU.ZZ(include.WTN.KOU.count) = include.WTN.Nya.ZZ(n)
                include.WTN.KOU.Mr(include.WTN.KOU.count) = include.WTN.Nya.Mr(n)
                include.WTN.KOU.W(include.WTN.KOU.count) = include.WTN.Nya.W(n)
                include.WTN.KOU.m_A(include.WTN.KOU.count) = include.WTN.Nya.m_A(n)
                include.WTN.KOU.dsw(include.WTN.KOU.count) = include.WTN.Nya.dsw(n)
                include.WTN.KOU.ysw(include.WTN.KOU.count) = include.WTN.Nya.ysw(n)  '2009.11.27 UPDATE START（鋼矢板ＵＺ型対応）
                include.WTN.KOU.count += 1
            End If
        Next n
        Set_Grid_APDKKY_Data(GridofAPDKKnY)

    End Sub

    Private Sub Set_Grid_APDKKY_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Dim j As Integer
        ' 鋼矢板データのグリッドセット 
        For i = 0 To include.WTN.KOU.count - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = include.WTN.KOU.nm(i)  '2009.11.27 UPDATE START（鋼矢板ＵＺ型対応）
            '2009.11.27 UPDATE START（鋼矢板ＵＺ型対応）
            If include.WTN.KOU.ysw(i) = 0 Then
                Grid.Rows(i).Cells(1).Value = "Ｕ形矢板"
            ElseIf include.WTN.KOU.ysw(i) = 1 Then
                Grid.Rows(i).Cells(1).Value = "Ｚ形矢板"
            Else
                Grid.Rows(i).Cells(1).Value = "ハット形矢板"
            End If

            ' "##0" rounds to a whole number, so 12.6 shows as "13", and the rounded text is what
            ' gets read back on OK. Column 5 keeps one decimal.
            Grid.Rows(i).Cells(2).Value = Format(include.WTN.KOU.ii(i), "##0")
            Grid.Rows(i).Cells(3).Value = Format(include.WTN.KOU.ZZ(i), "##0")
            Grid.Rows(i).Cells(4).Value = Format(include.WTN.KOU.W(i), "##0")
            Grid.Rows(i).Cells(5).Value = Format(include.WTN.KOU.m_A(i), "##0.0")
        Next i
        ' 空バッファのクリア
        For i = include.WTN.KOU.count To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next j
        Next i
        Grid.GARDENIA_RowCount = include.WTN.KOU.count
    End Sub

    Private Sub Get_Grid_APDKKY_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer    '2009.11.27 UPDATE START（鋼矢板ＵＺ型対応）
        Dim j As Integer
        Dim fval(3) As Double
        ' Commits the cell still being edited, so its typed value is read below rather than the
        ' old one.
        Grid.EndEdit()

        include.WTN.KOU.Init()

        ' 空行以降をクリア
        For i = 0 To Grid.RowCount - 1
            j = 0
            If Trim(Grid.Rows(i).Cells(0).Value) <> "" Then
                fval(0) = Val(Grid.Rows(i).Cells(2).Value)
                fval(1) = Val(Grid.Rows(i).Cells(3).Value)
                fval(2) = Val(Grid.Rows(i).Cells(4).Value)
                fval(3) = Val(Grid.Rows(i).Cells(5).Value)
                If ((fval(0) > 0.0) And (fval(1) > 0.0) And (fval(2) > 0.0) And (fval(3) > 0.0)) Then
                    j += 1
                End If
            End If
            If j = 0 Then
                Exit For
            End If
        Next i
        include.WTN.KOU.count = i

        For i = 0 To include.WTN.KOU.count - 1

            ' 矢板名称
            include.WTN.KOU.nm(i) = CStr(Grid.Rows(i).Cells(0).Value)    '2009.11.27 UPDATE START（鋼矢板ＵＺ型対応）

            '2009.11.27 UPDATE START（鋼矢板ＵＺ型対応）
            Select Case (Grid.Rows(i).Cells(1).Value)
                Case "Ｕ形矢板"
                    include.WTN.KOU.ysw(i) = 0
                Case "Ｚ形矢板"
                    include.WTN.KOU.ysw(i) = 1
                Case "ハット形矢板"
                    include.WTN.KOU.ysw(i) = 2
                Case Else
                    include.WTN.KOU.ysw(i) = 0
            End Select

            ' 矢板の幅
            include.WTN.KOU.ii(i) = Val(Grid.Rows(i).Cells(2).Value)

            '断面係数
            include.WTN.KOU.ZZ(i) = Val(Grid.Rows(i).Cells(3).Value)

            '断面二次モーメント
            include.WTN.KOU.W(i) = Val(Grid.Rows(i).Cells(4).Value)

            '断面積
            include.WTN.KOU.m_A(i) = Val(Grid.Rows(i).Cells(5).Value)
        Next i
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click

        Dim bno As Integer
        Dim n As Integer
        Dim nn As Integer
        Dim nno As Integer
        Get_Grid_APDKKY_Data(GridofAPDKKnY)

        ' 鋼矢板データ名称重複検索 
        For n = 0 To include.WTN.KOU.count - 1
            For nn = n + 1 To include.WTN.KOU.count - 1
                If include.WTN.KOU.nm(n) = include.WTN.KOU.nm(nn) Then
                    AS_MSG_BOX.AS_MSG("矢板名称が重複しています。", MsgBoxStyle.Critical _
                                      + MsgBoxStyle.OkOnly, "エラー", Nothing)
                    Exit Sub
                End If
            Next nn
        Next n

        ' 同名称の矢板データが追加対象と同じ名称で既に存在する場合、
        ' 追加対象のデータに合わせた矢板を作成することにする
        ' 上記処理のために削除対象の矢板データ番号をマイナスにしておく

        ' 原稿データの鋼矢板データ（Z形を含む）をリセット
        For n = 0 To include.WTN.Nya.count - 1
            If (include.WTN.Nya.dsw(n) = 1) And (include.WTN.Nya.no(n) > 0) Then
                For nn = 0 To include.WTN.KOU.count - 1
                    If include.WTN.Nya.nm(n) = include.WTN.KOU.nm(nn) Then
                        Exit For
                    End If
                Next nn
                ' nn reaches KOU.count only when the inner loop ran to the end without Exit For,
                ' meaning no grid record carries this name. Negating no then makes later scans
                ' that test no > 0 skip the entry.
                If nn = include.WTN.KOU.count Then
                    include.WTN.Nya.no(n) = -include.WTN.Nya.no(n)
                End If
            End If
        Next n

        ' 新規付与 / 連番採番
        For n = 0 To include.WTN.KOU.count - 1
            For nn = 0 To include.WTN.Nya.count - 1
                If (include.WTN.Nya.dsw(nn) = 1) And (include.WTN.Nya.no(nn) > 0) Then
                    If ((include.WTN.KOU.nm(n) = include.WTN.Nya.nm(nn))) Then
                        Exit For
                    End If
                End If
            Next nn
            ' No active Nya entry has this name, so a number is assigned. Otherwise the existing
            ' entry's number is reused.
            If nn = include.WTN.Nya.count Then
                ' 新規付与
                For bno = 1 To 100
                    ' 重複チェック
                    For nno = 0 To include.WTN.Nya.count - 1
                        If (include.WTN.Nya.dsw(nno) = 1) Then
                            If (bno = Math.Abs(include.WTN.Nya.no(nno))) Then
                                Exit For
                            End If
                        End If
                    Next nno
                    ' 重複していないデータ番号で矢板鋼材を作成
                    If nno = include.WTN.Nya.count Then
                        ' 原稿データへのコピー
                        include.WTN.Nya.no(include.WTN.Nya.count) = bno
                        include.WTN.Nya.nm(include.WTN.Nya.count) = include.WTN.KOU.nm(n)
                        include.WTN.Nya.ii(include.WTN.Nya.count) = include.WTN.KOU.ii(n)
                        include.WTN.Nya.ZZ(include.WTN.Nya.count) = include.WTN.KOU.ZZ(n)
                        include.WTN.Nya.Mr(include.WTN.Nya.count) = 0
                        include.WTN.Nya.W(include.WTN.Nya.count) = include.WTN.KOU.W(n)
                        include.WTN.Nya.m_A(include.WTN.Nya.count) = include.WTN.KOU.m_A(n)
                        include.WTN.Nya.ysw(include.WTN.Nya.count) = include.WTN.KOU.ysw(n)
                        include.WTN.Nya.dsw(include.WTN.Nya.count) = 1
                        include.WTN.Nya.count += 1
                        ' 追加用データにもコピー
                        include.WTN.KOU.no(n) = bno
                        include.WTN.KOU.Mr(n) = 0
                        include.WTN.KOU.dsw(n) = 1
                        Exit For
                    End If
                Next bno
            Else
                ' 同名称のデータ既存 → 既存データの登録番号をコピー
                include.WTN.KOU.no(n) = include.WTN.Nya.no(nn)
                ' 断面係数・モーメントだけ設定
                include.WTN.KOU.Mr(n) = 0
                include.WTN.KOU.dsw(n) = 1  '2009.11.11   ③
            End If
        Next n

        ' The append loop below starts from whatever Nya.count is after this call.
        Call Get_KoYaita_Data(Path)

        ' データ数をカウントアップ
        For n = 0 To include.WTN.KOU.count - 1
            include.WTN.Nya.no(include.WTN.Nya.count) = include.WTN.KOU.no(n)
            include.WTN.Nya.nm(include.WTN.Nya.count) = include.WTN.KOU.nm(n)
            include.WTN.Nya.ii(include.WTN.Nya.count) = include.WTN.KOU.ii(n)
            include.WTN.Nya.ZZ(include.WTN.Nya.count) = include.WTN.KOU.ZZ(n)
            include.WTN.Nya.Mr(include.WTN.Nya.count) = include.WTN.KOU.Mr(n)
            include.WTN.Nya.W(include.WTN.Nya.count) = include.WTN.KOU.W(n)
            include.WTN.Nya.m_A(include.WTN.Nya.count) = include.WTN.KOU.m_A(n)
            include.WTN.Nya.ysw(include.WTN.Nya.count) = include.WTN.KOU.ysw(n)
            include.WTN.Nya.dsw(include.WTN.Nya.count) = include.WTN.KOU.dsw(n)
            include.WTN.Nya.count += 1
        Next n

        ' Refreshes the list on frmM_YitSgn so that it shows the updated table.
        Call Set_List_NiniYaita(frmM_YitSgn.lst_yit)

        ' DialogResult is set before Dispose so the caller receives OK.
        Me.DialogResult = DialogResult.OK
        Dispose()

    End Sub


    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        ' Cancel writes nothing from the grid back into Nya.
        Me.DialogResult = DialogResult.Cancel
        Me.Dispose()
    End Sub

    Private Sub Btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Import.Click
        Dim msg As String = ""
        Dim n As Integer
        With OpenFileDialog1
            .FileName = msg
            ' Offers two file types, any *.kyt file or a file named exactly kouyaita.apd.
            .Filter = "追加鋼矢板ﾃﾞｰﾀﾌｧｲﾙ (*.kyt)|*.kyt|旧追加鋼矢板ﾃﾞｰﾀﾌｧｲﾙ (kouyaita.apd)|kouyaita.apd"
            .InitialDirectory = Path
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                msg = OpenFileDialog1.FileName
                ' 原稿データの鋼矢板データ読込み
                Call Get_KoYaita_Data(Path)
                ' 全RCを読込む.
                Dim PathKyt As String = funSrchFilePath(msg)
                Dim FileKyt As String = funSrchFileName(msg)

                Call Get_AddYaita_Data(PathKyt, FileKyt)

                ' KOU is rebuilt with the same filter as Load, but only its count is reset here,
                ' without Init.
                include.WTN.KOU.count = 0

                For n = 0 To include.WTN.Nya.count - 1
                    If ((include.WTN.Nya.dsw(n) = 1) And (include.WTN.Nya.no(n) > 0)) Then
                        include.WTN.KOU.no(include.WTN.KOU.count) = include.WTN.Nya.no(n)
                        include.WTN.KOU.nm(include.WTN.KOU.count) = include.WTN.Nya.nm(n)
                        include.WTN.KOU.ii(include.WTN.KOU.count) = include.WTN.Nya.ii(n)
                        include.WTN.KOU.ZZ(include.WTN.KOU.count) = include.WTN.Nya.ZZ(n)
                        include.WTN.KOU.Mr(include.WTN.KOU.count) = include.WTN.Nya.Mr(n)
                        include.WTN.KOU.W(include.WTN.KOU.count) = include.WTN.Nya.W(n)
                        include.WTN.KOU.m_A(include.WTN.KOU.count) = include.WTN.Nya.m_A(n)
                        include.WTN.KOU.dsw(include.WTN.KOU.count) = include.WTN.Nya.dsw(n)
                        include.WTN.KOU.ysw(include.WTN.KOU.count) = include.WTN.Nya.ysw(n)
                        include.WTN.KOU.count += 1
                    End If
                Next n
                Call Set_Grid_APDKKY_Data(GridofAPDKKnY)
            End If
        End With

    End Sub
End Class
