Imports System.Reflection

''' <summary>
''' The input grids (GARDENIA_GRID / AEC_GRID) as the pages use them, on the new design.
''' </summary>
Public Class GridTests
    ''' <summary>
    ''' Read through a delegate, so each call fetches frmMain's default instance at that moment,
    ''' inside OnUi on the UI thread, not once when the class is set up.
    ''' </summary>
    Private Shared ReadOnly Main As Func(Of frmMain) = Function() Global.SOLLAZA.My.MyProject.Forms.frmMain
    ' The default instances belong to the UI thread, where this is called.
    Private Shared Function Forms() As Global.SOLLAZA.My.MyProject.MyForms
        Return Global.SOLLAZA.My.MyProject.Forms
    End Function

    ' A key as the grid gets it: from the cell editor while editing, else in the grid itself.
    Private Shared Sub Press(g As DataGridView, k As Keys)
        If g.IsCurrentCellInEditMode Then
            ' ProcessDialogKey is looked up on Control but invoked on the grid, so the grid's own
            ' override runs. Outside edit mode, ProcessDataGridViewKey takes the key as a
            ' KeyEventArgs, as a key-down in the grid would.
            GetType(Control).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {k})
        Else
            GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New KeyEventArgs(k)})
        End If
    End Sub

    Private Shared Sub Type(g As DataGridView, col As Integer, row As Integer, text As String)
        ' The text only reaches the cell when a later Press with Enter, or EndEdit, commits the
        ' editor; on a read-only cell BeginEdit(True) returns False and fails the test.
        g.CurrentCell = g(col, row)
        Assert.True(g.BeginEdit(True))
        g.EditingControl.Text = text
    End Sub

    <Fact>
    Public Sub SoilGridFormatsATypedNumberEnterMovesOnAndThePageReadsItBack()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt07.Checked = True
                 Dim g = Forms().FrmM_DosJkn.GridofSdos
                 ' 12.5 in column 2 is shown as "12.500" once Enter commits it, and the current
                 ' cell moves right to column 3; column 9 typed empty stays "" rather than a
                 ' formatted zero.
                 Type(g, 2, 0, "12.5")
                 Press(g, Keys.Enter)
                 Assert.Equal("12.500", g(2, 0).Value)
                 Assert.Equal(3, g.CurrentCell.ColumnIndex)
                 Type(g, 9, 0, "")
                 Press(g, Keys.Enter)
                 Assert.Equal("", g(9, 0).Value)
                 ' The grid is read into include.WTN.sds only when another page is shown, so
                 ' sgnm(0) is checked after Tool_Bt00.
                 Main().Tool_Bt00.Checked = True
                 Assert.Equal(12.5, include.WTN.sds.sgnm(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub SoilKindLocksTheCellsThePageDiscards()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt07.Checked = True
                 Dim g = Forms().FrmM_DosJkn.GridofSdos
                 ' Row 0 starts as 砂質土, which leaves column 5 read-only, grey and unable to start
                 ' editing while column 4 stays open; picking combo entry 1 (粘性土) swaps the two
                 ' locks.
                 Assert.Equal("砂質土", g(1, 0).Value)
                 Assert.True(g(5, 0).ReadOnly)
                 Assert.Equal(Color.LightGray, g(5, 0).Style.BackColor)
                 g.CurrentCell = g(5, 0)
                 Assert.False(g.BeginEdit(True))
                 Assert.False(g(4, 0).ReadOnly)

                 g.CurrentCell = g(1, 0)
                 Assert.True(g.BeginEdit(True))
                 CType(g.EditingControl, ComboBox).SelectedIndex = 1
                 g.EndEdit()
                 Assert.Equal("粘性土", g(1, 0).Value)
                 Assert.True(g(4, 0).ReadOnly)
                 Assert.False(g(5, 0).ReadOnly)
                 Type(g, 5, 0, "7")
                 g.EndEdit()
                 ' After the swap, the design holds mdsFlag(0) = 1 and the 7 typed into column 5
                 ' as c0(0).
                 Main().Tool_Bt00.Checked = True
                 Assert.Equal(1, include.WTN.sds.mdsFlag(0))
                 Assert.Equal(7.0, include.WTN.sds.c0(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub SteelPipeJointListFeedsTheComboAndLocksTheSpacing()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt03.Checked = True
                 Dim g = Forms().FrmM_YitSgn.GridofKyit
                 Dim bs = CType(CType(g.Columns(2), DataGridViewComboBoxColumn).DataSource, BindingSource)
                 Assert.Equal(6, bs.Count)
                 Assert.Equal("パイプ型(P-T型)[φ165.2×t9.0]", bs.List(3))
                 Assert.Equal("継手有効間隔入力", bs.List(5))

                 ' A plain Value assignment, with no editor open, is enough to lock column 3 for
                 ' entry 3 and unlock it for entry 5. Typing 25 then gives tg(0) = 0 and ty(0) =
                 ' 25 once the page is left.
                 g(0, 0).Value = "600.0"
                 g(2, 0).Value = bs.List(3)
                 Assert.True(g(3, 0).ReadOnly)
                 g(2, 0).Value = bs.List(5)
                 Assert.False(g(3, 0).ReadOnly)
                 Type(g, 3, 0, "25")
                 g.EndEdit()
                 Main().Tool_Bt00.Checked = True
                 Assert.Equal(0, include.WTN.zky.tg(0))
                 Assert.Equal(25.0, include.WTN.zky.ty(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub PastedCellsTakeTheColumnFormats()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt07.Checked = True
                 Dim g = Forms().FrmM_DosJkn.GridofSdos
                 ' This is one row of three tab-separated cells ending in CRLF. Context menu item
                 ' 1 pastes it from the current cell (0, 3) into columns 0 to 2 of row 3, and each
                 ' value takes its column's format: 1.5 becomes "1.50" and 19 becomes "19.000".
                 Clipboard.SetText("1.5" & vbTab & "粘性土" & vbTab & "19" & vbCrLf)
                 g.CurrentCell = g(0, 3)
                 g.ContextMenuStrip.Items(1).PerformClick()
                 Assert.Equal({"1.50", "粘性土", "19.000"}, {g(0, 3).Value, g(1, 3).Value, g(2, 3).Value})
                 ' The pasted row gets the one-based header "4", and the pasted 粘性土 locks column 4
                 ' as a choice in the combo does.
                 Assert.Equal("4", g.Rows(3).HeaderCell.Value)
                 Assert.True(g(4, 3).ReadOnly)
             End Sub)
    End Sub

    <Fact>
    Public Sub CtrlDelBlanksTheSelectedPileHeadCells()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt05.Checked = True
                 Dim g = Forms().FrmM_KuiSun.GridofKuito
                 Assert.NotEqual("", g(0, 0).Value)
                 ' Cell (0, 0) is current and (1, 0) joins the selection; Ctrl+Delete, sent
                 ' outside edit mode, empties both and leaves (2, 0) as it was.
                 g.CurrentCell = g(0, 0)
                 g(1, 0).Selected = True
                 Press(g, Keys.Control Or Keys.Delete)
                 Assert.Equal({"", ""}, {g(0, 0).Value, g(1, 0).Value})
                 Assert.NotEqual("", g(2, 0).Value)
             End Sub)
    End Sub

    ' The coordinate dialog writes each change through to the design; it is closed unchanged after.
    Private Shared Sub OnCoordinates(work As Action(Of frm_Jyobu_xy))
        ' Harness.Tick offers each modal form to Handler once. Only frm_Jyobu_xy is worked on and
        ' given OK here; any other dialog gets False and so the queued answer or OK. Closing the
        ' dialog lets the button's click, and with it the OnUi call, return.
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_xy Then Return False
                      work(DirectCast(f, frm_Jyobu_xy))
                      f.DialogResult = DialogResult.OK
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     ' A new dialog each time (the last one is left closed but undisposed), whose
                     ' Load reads the design afresh.
                     Forms().frm_Jyobu_xy = Nothing
                     Main().MenuItem_New.PerformClick()
                     Main().Tool_Bt02.Checked = True
                     Forms().FrmM_JbkDat.Btn0200_Zahyo.PerformClick()
                 End Sub)
        Finally
            ' Both are reset in Finally: a failing work then does not go on answering later tests'
            ' dialogs, and the next test's dialog loads its own design.
            Handler = Nothing
            OnUi(Sub() Forms().frm_Jyobu_xy = Nothing)
        End Try
    End Sub

    Private Shared Function LiveLines() As Integer
        ' Counts the jld entries from 0 to count - 1 whose no is above zero; entries with no of
        ' zero or less are not counted.
        Return Enumerable.Range(0, include.WTN.jld.count).Count(Function(i) include.WTN.jld.no(i) > 0)
    End Function

    <Fact>
    Public Sub DeletingACoordinateRowDropsThatPointAndItsLines()
        Dim ids As New List(Of Integer)
        Dim shown As New List(Of String)
        OnCoordinates(Sub(f)
                          Dim g = f.GridofXY
                          ' Every CellValueChanged raised by the delete must see
                          ' GARDENIA_GRID_CntxtMnuID = 3, the index of the item clicked; after the
                          ' command the id reads -1.
                          AddHandler g.CellValueChanged, Sub(s, e) ids.Add(g.GARDENIA_GRID_CntxtMnuID)
                          g.CurrentCell = g(0, 1)
                          g.ContextMenuStrip.Items(3).PerformClick()
                          shown.AddRange({CStr(g(0, 1).Value), CStr(g(1, 1).Value), CStr(g.Rows(3).HeaderCell.Value), CStr(g.GARDENIA_GRID_CntxtMnuID)})
                      End Sub)
        ' Row 1 now shows the old row 2 (10.000, 1.000) and row 3's header is blank. The design is
        ' left with three points, point 1 at (10, 1), and two lines.
        Assert.Equal({"10.000", "1.000", "", "-1"}, shown)
        Assert.NotEmpty(ids)
        Assert.All(ids, Sub(i) Assert.Equal(3, i))
        With include.WTN.jzd
            Assert.Equal(3, .count)
            Assert.Equal({10.0, 1.0}, { .xx(1), .yy(1)})
        End With
        Assert.Equal(2, LiveLines())
    End Sub

    <Fact>
    Public Sub AnInsertedRowTakesANewPointAndKeepsTheLines()
        Dim shown As New List(Of String)
        OnCoordinates(Sub(f)
                          Dim g = f.GridofXY
                          g.CurrentCell = g(0, 1)
                          g.ContextMenuStrip.Items(2).PerformClick()
                          ' Item 2 inserted an empty row at 1: there are 101 rows and the old row
                          ' 1 moved to row 2 with header "3". The "" & form yields a String even
                          ' for an empty cell.
                          shown.AddRange({CStr(g.RowCount), "" & g(0, 1).Value, CStr(g(0, 2).Value), CStr(g.Rows(2).HeaderCell.Value)})
                          Type(g, 0, 1, "5")
                          Press(g, Keys.Enter)
                          Type(g, 1, 1, "3")
                          Press(g, Keys.Enter)
                      End Sub)
        Assert.Equal({"101", "", "10.000", "3"}, shown)
        ' Typing 5 and 3 into the new row adds a point: five points, point 1 at (5, 3), and still
        ' four lines.
        With include.WTN.jzd
            Assert.Equal(5, .count)
            Assert.Equal({5.0, 3.0}, { .xx(1), .yy(1)})
        End With
        Assert.Equal(4, LiveLines())
    End Sub
End Class
