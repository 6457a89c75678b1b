' Edits a list of additional waler (腹起こし) sections held in the shared WTN.HOS table, and keeps
' that table in step with the master WTN.Hrs table. Each section has a name, a second moment of
' area and a section modulus. On load, or after an import, the active Hrs entries with positive
' numbers are copied into HOS and shown in a 30-row grid. On OK, the grid's leading complete rows
' replace HOS and duplicate names are rejected. Hrs entries no longer listed have their numbers
' negated, each HOS entry gets an existing or newly chosen number, and HOS is then appended to
' Hrs. Option Compare Text makes every name comparison here case-insensitive.
Option Compare Text

Public Class frmAPDHaraOks
    ''' <summary>
    ''' Folder used as the import dialog's starting directory and passed to Get_Hroks_Data2, so
    ''' SetPath must be called before Import is used.
    ''' </summary>
    Private Path As String
    Public Sub SetPath(ByVal cPath As String)
        Path = cPath
    End Sub

    ''' <summary>
    ''' The grid layout is built once here, before the Load handler fills it with data.
    ''' </summary>
    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Set_Grid_APDHrOks(GridofAPDHrOks)

    End Sub
    ''' <summary>
    ''' Sets the column widths and 30 fixed-height rows, then sizes the control to show the row
    ''' headers, the visible columns and ten rows.
    ''' </summary>
    Private Sub Set_Grid_APDHrOks(ByVal Grid As AEC_GRID)

        'No,腹起こし名称, 断面二次モーメント,断面係数
        Grid.Set_GridofRowCount_TxtAll(3)
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 60
        ' Aligns the grid's top edge with the panel's top edge.
        Grid.Top = Pnl_gm0200.Top


        Dim i As Integer
        Dim wGwidth, wGheight As Long

        '幅設定

        i = 0
        Grid.Columns(i).Width = 252  '腹起こし材名称
        i = i + 1
        Grid.Columns(i).Width = 109 '断面二次モーメント
        i = i + 1
        Grid.Columns(i).Width = 109 '断面係数

        i = i + 1

        ' Thirty rows is the capacity: Set_Grid_APDHrOks_Data writes one row per HOS entry, so
        ' HOS.count must not exceed 30.
        Grid.RowCount = 30
        For i = 0 To Grid.RowCount - 1  '行の高さ調整
            Grid.Rows(i).Height = 21
        Next

        Grid.RowHeadersWidth = 50
        Grid.Set_KetaMoji(1, "#0", True)
        Grid.Set_KetaMoji(2, "#0", True)


        'Gridの幅と高さ設定
        wGwidth = Grid.RowHeadersWidth
        wGheight = Grid.ColumnHeadersHeight


        For i = 0 To Grid.ColumnCount - 1
            If Grid.Columns(i).Visible = True Then
                wGwidth = wGwidth + Grid.Columns(i).Width
            End If
        Next
        i = 0
        ' The height shows ten rows: 60 + 10 × 21 = 270 pixels, and the other 20 rows are reached
        ' by scrolling.
        wGheight = wGheight + (Grid.Rows(i).Height * 10)

        Grid.BorderStyle = BorderStyle.None
        ' With all three columns visible the width is 50 + 252 + 109 + 109 + 18 = 538.
        Grid.Width = wGwidth + 18  'スクロールバー考慮
        Grid.Height = wGheight


        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        Grid.AEC_LineMenuFlag = True
    End Sub
    Private Sub frmAPDHaraOks_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' HOS is emptied and rebuilt from Hrs, which is read from index 1 through count, while HOS
        ' is filled from index 0.
        WTN.HOS.count = 0
        WTN.HOS.Init()

        For i = 1 To WTN.Hrs.count
            ' Entries whose number was negated on an earlier OK stay in Hrs but are not listed
            ' here.
            If WTN.Hrs.dsw(i) = 1 And WTN.Hrs.no(i) > 0 Then

                WTN.HOS.no(WTN.HOS.count) = WTN.Hrs.no(i)
                WTN.HOS.nm(WTN.HOS.count) = WTN.Hrs.nm(i)
                WTN.HOS.ii(WTN.HOS.count) = WTN.Hrs.ii(i)
                WTN.HOS.ZZ(WTN.HOS.count) = WTN.Hrs.ZZ(i)
                WTN.HOS.fg(WTN.HOS.count) = WTN.Hrs.fg(i)
                WTN.HOS.dsw(WTN.HOS.count) = WTN.Hrs.dsw(i)
                WTN.HOS.count = WTN.HOS.count + 1
            End If
        Next
        Call Set_Grid_APDHrOks_Data(GridofAPDHrOks)


    End Sub
    Private Sub Set_Grid_APDHrOks_Data(ByVal Grid As AEC_GRID)

        ' Rows 0 to count-1 get header numbers 1 to n, and "##0" rounds to a whole number, so
        ' 1234.6 shows as 1235.
        For i = 0 To WTN.HOS.count - 1
            Grid.Rows(i).HeaderCell.Value = CType(i + 1, String)
            Grid.Rows(i).Cells(0).Value = WTN.HOS.nm(i)
            Grid.Rows(i).Cells(1).Value = Format(WTN.HOS.ii(i), "##0")
            Grid.Rows(i).Cells(2).Value = Format(WTN.HOS.ZZ(i), "##0")
        Next

        ' Blanks the remaining rows so that values from an earlier fill, such as before an Import,
        ' do not survive.
        For i = WTN.HOS.count To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        Grid.AEC_RowCount = WTN.HOS.count

    End Sub
    Private Sub Get_Grid_APDHrOks_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim dval(1) As Double
        Dim flg As Integer

        Grid.EndEdit()
        ' A row counts when its name is non-blank and both values parse with Val to more than
        ' zero. The loop stops at the first row that fails, so if rows 0 and 1 are complete and
        ' row 2 is blank, count becomes 2 and any rows after the gap are ignored. If all rows
        ' pass, i ends at RowCount.
        For i = 0 To Grid.RowCount - 1
            flg = 0
            If Trim(Grid.Rows(i).Cells(0).Value) <> "" Then


                dval(0) = Val(Grid.Rows(i).Cells(1).Value)
                dval(1) = Val(Grid.Rows(i).Cells(2).Value)
                If (dval(0) > 0.0# And dval(1) > 0.0#) Then

                    flg = flg + 1

                End If
            End If
            If flg = 0 Then
                Exit For
            End If
        Next
        WTN.HOS.count = i
        ' Entries are numbered 1 to n in grid order here, and Btn_OK_Click then replaces those
        ' numbers. fg keeps whatever HOS already held.
        For i = 0 To WTN.HOS.count - 1
            WTN.HOS.nm(i) = Grid.Rows(i).Cells(0).Value
            WTN.HOS.ii(i) = Val(Grid.Rows(i).Cells(1).Value)
            WTN.HOS.ZZ(i) = Val(Grid.Rows(i).Cells(2).Value)

            WTN.HOS.dsw(i) = 1
            WTN.HOS.no(i) = i + 1
        Next

    End Sub
    ''' <summary>
    '''　グリッドに設定された値を取得し構造体に追加する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click

        Dim i, j, k, a As Integer

        ' HOS is overwritten before validation, so after a duplicate-name error the form stays
        ' open but HOS already holds the grid values.
        Call Get_Grid_APDHrOks_Data(GridofAPDHrOks)

        ' Pairwise name check; under Option Compare Text, names that differ only in letter case
        ' count as duplicates.
        For i = 0 To WTN.HOS.count - 1 '入力データ重複チェック(HOS)
            For j = i + 1 To WTN.HOS.count - 1
                If WTN.HOS.nm(i) = WTN.HOS.nm(j) Then
                    AS_MSG_BOX.AS_MSG("腹起こし材名称が重複しています。", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "エラー", Nothing)
                    Exit Sub
                End If
            Next
        Next

        ' An active Hrs entry whose trimmed name no longer appears in HOS gets its number negated.
        ' Load and Import then skip it, while the Math.Abs test below still treats that number as
        ' taken.
        For i = 1 To WTN.Hrs.count - 1
            If WTN.Hrs.dsw(i) = 1 And WTN.Hrs.no(i) > 0 Then
                For j = 0 To WTN.HOS.count - 1
                    If Trim(WTN.Hrs.nm(i)) = WTN.HOS.nm(j) Then
                        Exit For
                    End If
                Next
                ' j equals HOS.count only when the inner loop ran to its end without a match.
                If j = WTN.HOS.count Then
                    WTN.Hrs.no(i) = -WTN.Hrs.no(i)
                End If
            End If
        Next
        ' Each HOS entry takes the number of an active, positively numbered Hrs entry with the
        ' same name; otherwise a new number is searched for.
        For i = 0 To WTN.HOS.count - 1
            For j = 0 To WTN.Hrs.count - 1
                If WTN.Hrs.dsw(j) = 1 And WTN.Hrs.no(j) > 0 Then
                    If WTN.HOS.nm(i) = WTN.Hrs.nm(j) Then
                        Exit For
                    End If
                End If
            Next

            If j = WTN.Hrs.count Then
                ' Candidate numbers 1 to 99 are compared with the absolute number of active Hrs
                ' entries, so negated numbers are not handed out again.
                For j = 1 To 99         '番号決定

                    For k = 1 To WTN.Hrs.count
                        If WTN.Hrs.dsw(k) = 1 Then
                            If j = Math.Abs(WTN.Hrs.no(k)) Then
                                Exit For
                            End If
                        End If
                    Next

                    If k = WTN.Hrs.count Then
                        ' The chosen number goes into a new active Hrs entry with fg 0 and into
                        ' HOS, so the append below carries it.
                        a = j
                        WTN.Hrs.no(WTN.Hrs.count) = a
                        WTN.Hrs.nm(WTN.Hrs.count) = WTN.HOS.nm(i)
                        WTN.Hrs.ii(WTN.Hrs.count) = WTN.HOS.ii(i)
                        WTN.Hrs.ZZ(WTN.Hrs.count) = WTN.HOS.ZZ(i)
                        WTN.Hrs.fg(WTN.Hrs.count) = 0
                        WTN.Hrs.dsw(WTN.Hrs.count) = 1
                        WTN.Hrs.count = WTN.Hrs.count + 1

                        WTN.HOS.no(i) = a
                        WTN.HOS.dsw(i) = 1

                        Exit For
                    End If

                Next

            Else
                ' j is the index of the matching Hrs entry here.
                WTN.HOS.no(i) = WTN.Hrs.no(j)
            End If
        Next

        Call FILE_IO_Hrok.Get_Hroks_Data(FrmM_TziSgn.ChkLst_Hroks)

        ' count is incremented before each write, so entries land from Hrs.count + 1 onward,
        ' matching the reads from index 1 in Load and Import.
        For i = 0 To WTN.HOS.count - 1
            WTN.Hrs.count = WTN.Hrs.count + 1
            WTN.Hrs.no(WTN.Hrs.count) = WTN.HOS.no(i)
            WTN.Hrs.nm(WTN.Hrs.count) = WTN.HOS.nm(i)
            WTN.Hrs.ii(WTN.Hrs.count) = WTN.HOS.ii(i)
            WTN.Hrs.ZZ(WTN.Hrs.count) = WTN.HOS.ZZ(i)
            WTN.Hrs.fg(WTN.Hrs.count) = WTN.HOS.fg(i)
            WTN.Hrs.dsw(WTN.Hrs.count) = WTN.HOS.dsw(i)
        Next

        Me.DialogResult = DialogResult.OK
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closes without reading the grid or touching Hrs.
    ''' </summary>
    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Dispose()

    End Sub

    ''' <summary>
    '''ファイルのインポート
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_Import.Click
        Dim openFilePath As String
        Dim openFileName As String
        Dim StrAddHaraOK As String
        Dim i As Integer

        openFilePath = ""
        ' Offers only .hos files and starts in the folder given to SetPath.
        With OpenFileDialog1
            .FileName = ""

            .Filter = "追加腹起こしデータファイル(*.hos)|*.hos"

            .InitialDirectory = Me.Path
        End With


        ' If the dialog is cancelled, nothing is read and the grid keeps its contents.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            openFilePath = OpenFileDialog1.FileName
            Call FILE_IO_Hrok.Get_Hroks_Data2(Path)

            ' Splits the chosen file into its folder and file name, which Get_AddHaraOKS_Data
            ' takes separately.
            StrAddHaraOK = FILE_TOOL.funSrchFilePath(openFilePath)
            openFileName = FILE_TOOL.funSrchFileName(openFilePath)

            'データ取得
            Call FILE_IO_Hrok.Get_AddHaraOKS_Data(StrAddHaraOK, openFileName)

            '断面性能の検証で作成したファイルデータを転換する
            WTN.HOS.count = 0
            ' Only active entries with a positive number are carried over, as in the Load
            ' handler; Hrs is read from index 1.
            With WTN.Hrs
                For i = 1 To WTN.Hrs.count
                    If .dsw(i) = 1 And .no(i) > 0 Then
                        WTN.HOS.no(WTN.HOS.count) = .no(i)
                        WTN.HOS.nm(WTN.HOS.count) = .nm(i)
                        WTN.HOS.ii(WTN.HOS.count) = .ii(i)
                        WTN.HOS.ZZ(WTN.HOS.count) = .ZZ(i)
                        WTN.HOS.fg(WTN.HOS.count) = .fg(i)
                        WTN.HOS.dsw(WTN.HOS.count) = .dsw(i)
                        WTN.HOS.count = WTN.HOS.count + 1
                    End If
                Next
            End With
            ' Refills the grid from the rebuilt HOS and blanks any rows beyond the new count.
            Call Set_Grid_APDHrOks_Data(GridofAPDHrOks)


        End If
    End Sub
End Class
