''' <summary>
''' Values of *_Img_Enb_Change and *_Txt_Enb_Change. The designers only assign Enb_NoChg.
''' </summary>
Public Enum GARDENIA_Enb_Name
    Enb_NoChg = 0
End Enum

''' <summary>
''' The input grid of the screens. Cells hold Strings ("" is empty); the forms make the columns,
''' set the row count and fill and read the cells themselves. The grid adds number formats,
''' combo columns, cells locked by another cell's value, help texts, Enter moving on, Ctrl+Del
''' clearing, row numbers and its own right-click menu.
''' </summary>
Public Class GARDENIA_GRID
    Inherits DataGridView

    ' Context menu command ids, as GARDENIA_GRID_CntxtMnuID reports them.
    Private Const MNU_COPY As Integer = 0
    Private Const MNU_PASTE As Integer = 1
    Private Const MNU_INS As Integer = 2
    Private Const MNU_DEL As Integer = 3

    Private m_CntxtMnuID As Integer = -1
    Private m_LineMenuFlag As Boolean
    Private ReadOnly m_Menu As New ContextMenuStrip
    ' Lock rules of Set_CellTVal: target column, key column, key value.
    Private ReadOnly m_Lock As New List(Of Tuple(Of Integer, Integer, String))
    Private ReadOnly m_HelpTxt As New Dictionary(Of Point, String)

    Public Sub New()
        MyBase.New()
        Dim nm() As String = {"コピー", "貼り付け", "行挿入", "行削除"}
        For i As Integer = 0 To nm.Length - 1
            m_Menu.Items.Add(nm(i), Nothing, AddressOf Menu_Click).Tag = i
        Next
    End Sub

#Region "Properties"
    Public Property GARDENIA_Cell_Col_Flg As Boolean
    Public Property GARDENIA_Img_Click_Flg As Boolean
    Public Property GARDENIA_CellPst_ReadOnlyFlg As Boolean
    Public Property GARDENIA_ReadOnly_Flg As Boolean
    Public Property GARDENIA_Gyo_CFlg As Boolean
    Public Property GARDENIA_SelectCellColor_Flg As Boolean
    Public Property GARDENIA_Cell_EditFlg As Boolean
    Public Property GARDENIA_Gyo_Nmax As Integer
    Public Property GARDENIA_GridName As String
    Public Property GARDENIA_CellColorCheckOn As Color
    Public Property GARDENIA_Cell_MAX_Value As Double
    Public Property GARDENIA_Cell_MIN_Value As Double
    Public Property GARDENIA_LeaveEv_Flg As Short
    Public Property GARDENIA_Img_Enb_Change As GARDENIA_Enb_Name
    Public Property GARDENIA_Txt_Enb_Change As GARDENIA_Enb_Name

    ''' <summary>Colours of a locked cell (Set_CellTVal).</summary>
    Public Property GARDENIA_CellBackColorNotEdit As Color
    Public Property GARDENIA_CellForeColorNotEdit As Color

    ''' <summary>The number of data rows the form filled. It does not limit the rows.</summary>
    Public Property GARDENIA_RowCount As Integer

    ''' <summary>When True, entering a cell shows its column's help text in GARDENIA_HelpMsgCtl.</summary>
    Public Property GARDENIA_HelpMsgFlag As Boolean
    Public Property GARDENIA_HelpMsgCtl As Control

    ''' <summary>When True, rows changed by the user show their number in the row header.</summary>
    Public Property GARDENIA_LineNoFlag As Boolean

    ''' <summary>When True, Enter commits the cell and moves to the next one.</summary>
    Public Property GARDENIA_EnterFlg As Boolean

    ''' <summary>When True, Ctrl+Del blanks the selected cells.</summary>
    Public Property GARDENIA_KeyCmdDelFlg As Boolean

    ''' <summary>When True, the grid's right-click menu is offered.</summary>
    Public Property GARDENIA_LineMenuFlag As Boolean
        Get
            Return m_LineMenuFlag
        End Get
        Set(value As Boolean)
            m_LineMenuFlag = value
            ContextMenuStrip = If(value, m_Menu, Nothing)
        End Set
    End Property

    ''' <summary>Help text of column Col.</summary>
    Public Property GARDENIA_HelpMsgTxt(ByVal Col As Integer, ByVal Idx As Integer) As String
        Get
            Dim s As String = ""
            m_HelpTxt.TryGetValue(New Point(Col, Idx), s)
            Return s
        End Get
        Set(value As String)
            m_HelpTxt(New Point(Col, Idx)) = value
        End Set
    End Property

    ''' <summary>
    ''' -1, or while a menu command changes cells, its id: 0 copy, 1 paste, 2 row insert, 3 row
    ''' delete. A row delete only moves rows up, so while the number of filled rows stays the
    ''' same nothing needs to be read again.
    ''' </summary>
    Public ReadOnly Property GARDENIA_GRID_CntxtMnuID As Integer
        Get
            Return m_CntxtMnuID
        End Get
    End Property
#End Region

#Region "Columns"
    ''' <summary>
    ''' Replaces the columns by ColCount text columns, without number formats or lock rules. The
    ''' rows go with the old columns; the forms set RowCount afterwards.
    ''' </summary>
    Public Sub Set_GridofRowCount_TxtAll(ByVal ColCount As Integer)
        Columns.Clear()
        m_Lock.Clear()
        For i As Integer = 0 To ColCount - 1
            Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.NotSortable})
        Next
    End Sub

    ''' <summary>
    ''' Makes column Col a combo box column listing the "|"-separated items, in order, through a
    ''' BindingSource. Header text and DataPropertyName are kept.
    ''' </summary>
    Public Sub Set_GridofCol_ComboBox(ByVal Col As Integer, ByVal Items As String, ByVal Sw As Integer)
        Dim old As DataGridViewColumn = Columns(Col)
        Dim cmb As New DataGridViewComboBoxColumn
        cmb.DataSource = New BindingSource(New List(Of String)(Items.Split("|"c)), Nothing)
        cmb.HeaderText = old.HeaderText
        cmb.DataPropertyName = old.DataPropertyName
        Columns.RemoveAt(Col)
        Columns.Insert(Col, cmb)
    End Sub

    ''' <summary>
    ''' Column Col is numeric: a value the user types or pastes is stored as Format(Val(text), Fmt);
    ''' a blank stays blank.
    ''' </summary>
    Public Sub Set_KetaMoji(ByVal Col As Integer, ByVal Fmt As String, ByVal Sw As Boolean)
        Columns(Col).Tag = Fmt
    End Sub

    Private Function Fmt_Value(ByVal Col As Integer, ByVal s As String) As String
        If Not TypeOf Columns(Col).Tag Is String Then Return s
        If Trim(s) = "" Then Return ""
        Return Format(Val(s), CStr(Columns(Col).Tag))
    End Function
#End Region

#Region "Locks"
    ''' <summary>
    ''' Locks cell TCol of every row whose cell KCol holds Value. Further calls add values.
    ''' </summary>
    Public Sub Set_CellTVal(ByVal TCol As Integer, ByVal KCol As Integer, ByVal Value As String)
        m_Lock.Add(Tuple.Create(TCol, KCol, Value))
    End Sub

    ''' <summary>Applies the locks and their colours to every row; no value changes.</summary>
    Public Sub Set_GridofCellEditData()
        For r As Integer = 0 To Rows.Count - 1
            Set_RowLock(r)
        Next
    End Sub

    Private Sub Set_RowLock(ByVal r As Integer)
        For Each t As Integer In m_Lock.Select(Function(x) x.Item1).Distinct()
            Dim lk As Boolean = m_Lock.Any(Function(x) x.Item1 = t AndAlso CStr(Rows(r).Cells(x.Item2).Value) = x.Item3)
            With Rows(r).Cells(t)
                .ReadOnly = lk
                .Style.BackColor = If(lk, GARDENIA_CellBackColorNotEdit, Color.Empty)
                .Style.ForeColor = If(lk, GARDENIA_CellForeColorNotEdit, Color.Empty)
            End With
        Next
    End Sub
#End Region

    ''' <summary>Blanks every cell and row header. Columns, rows, formats, lists and locks stay.</summary>
    Public Sub Dsp_Clear()
        For Each row As DataGridViewRow In Rows
            row.HeaderCell.Value = ""
            For Each c As DataGridViewCell In row.Cells
                c.Value = ""
            Next
        Next
    End Sub

#Region "Events"
    Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
        If e.RowIndex >= 0 AndAlso m_Lock.Count > 0 Then Set_RowLock(e.RowIndex)
        MyBase.OnCellValueChanged(e)
    End Sub

    ' The grid binds no data. Mono rebinds it all the same when the form's BindingContext is
    ' made, as a combo cell's first edit does, which ends that edit and moves to the top row.
    Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
        If DataSource IsNot Nothing Then MyBase.OnBindingContextChanged(e)
    End Sub

    ' The edited value takes the column's number format before the form's CellEndEdit sees it.
    Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
        With Me(e.ColumnIndex, e.RowIndex)
            Dim v As String = Fmt_Value(e.ColumnIndex, CStr(.Value))
            If v <> CStr(.Value) Then .Value = v
        End With
        Set_LineNo()
        MyBase.OnCellEndEdit(e)
    End Sub

    Protected Overrides Sub OnCellEnter(e As DataGridViewCellEventArgs)
        If GARDENIA_HelpMsgFlag AndAlso GARDENIA_HelpMsgCtl IsNot Nothing Then
            GARDENIA_HelpMsgCtl.Text = GARDENIA_HelpMsgTxt(e.ColumnIndex, 0)
        End If
        MyBase.OnCellEnter(e)
    End Sub

    ' A "" in a combo cell is no item of its list; it is shown blank without an error dialog.
    Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
        MyBase.OnDataError(False, e)
    End Sub

    ' The right button makes the clicked cell current unless it is part of the selection.
    Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 _
            AndAlso Not Me(e.ColumnIndex, e.RowIndex).Selected Then
            CurrentCell = Me(e.ColumnIndex, e.RowIndex)
        End If
        MyBase.OnCellMouseDown(e)
    End Sub

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        If GARDENIA_EnterFlg AndAlso keyData = Keys.Enter Then Return Move_Next()
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
        If GARDENIA_EnterFlg AndAlso e.KeyData = Keys.Enter Then Return Move_Next()
        If GARDENIA_KeyCmdDelFlg AndAlso e.KeyData = (Keys.Control Or Keys.Delete) Then
            For Each c As DataGridViewCell In SelectedCells
                If Not c.ReadOnly Then c.Value = ""
            Next
            Set_LineNo()
            Return True
        End If
        Return MyBase.ProcessDataGridViewKey(e)
    End Function
#End Region

    ' Commits the cell and moves to the next visible cell to the right, or to the first one of
    ' the next visible row.
    Private Function Move_Next() As Boolean
        If CurrentCell Is Nothing OrElse Not EndEdit() Then Return True
        Dim c As Integer = CurrentCell.ColumnIndex + 1
        For r As Integer = CurrentCell.RowIndex To Rows.Count - 1
            If Rows(r).Visible Then
                For c = c To Columns.Count - 1
                    If Columns(c).Visible Then
                        CurrentCell = Me(c, r)
                        Return True
                    End If
                Next
            End If
            c = 0
        Next
        Return True
    End Function

    ' With GARDENIA_LineNoFlag a row holding any value shows its number, an empty row none.
    Private Sub Set_LineNo()
        If Not GARDENIA_LineNoFlag Then Return
        For Each row As DataGridViewRow In Rows
            row.HeaderCell.Value = If(row.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.Value) <> ""),
                                      CStr(row.Index + 1), "")
        Next
    End Sub

#Region "Menu"
    Private Sub Menu_Click(sender As Object, e As EventArgs)
        If CurrentCell Is Nothing Then Return
        m_CntxtMnuID = CInt(CType(sender, ToolStripItem).Tag)
        Try
            EndEdit()
            Dim r0 As Integer = CurrentCell.RowIndex
            Select Case m_CntxtMnuID
                Case MNU_COPY
                    Dim d As DataObject = GetClipboardContent()
                    If d IsNot Nothing Then Clipboard.SetDataObject(d)
                Case MNU_PASTE
                    Paste_Text(Clipboard.GetText())
                Case MNU_INS
                    ' A blank row goes in above the current one and the last row drops off. Like
                    ' DataGridView's own row insert this changes no cell value.
                    Rows.Insert(r0, 1)
                    Rows(r0).Height = Rows(r0 + 1).Height
                    Rows.RemoveAt(Rows.Count - 1)
                Case MNU_DEL
                    ' The rows below move up one by value and the last row is blanked.
                    For r As Integer = r0 To Rows.Count - 1
                        For c As Integer = 0 To Columns.Count - 1
                            Dim v As String = If(r < Rows.Count - 1, CStr(Rows(r + 1).Cells(c).Value), "")
                            If CStr(Rows(r).Cells(c).Value) <> v Then Rows(r).Cells(c).Value = v
                        Next
                    Next
            End Select
            Set_LineNo()
        Finally
            m_CntxtMnuID = -1
        End Try
    End Sub

    ' Tab-separated lines go from the current cell into the visible columns to the right and
    ' the rows below; locked cells and what falls outside the grid are skipped.
    Private Sub Paste_Text(ByVal s As String)
        Dim r As Integer = CurrentCell.RowIndex
        For Each ln As String In s.Replace(vbCr, "").TrimEnd(vbLf(0)).Split(vbLf(0))
            Dim c As Integer = CurrentCell.ColumnIndex
            For Each v As String In ln.Split(vbTab(0))
                Do While c < Columns.Count AndAlso Not Columns(c).Visible
                    c += 1
                Loop
                If r >= Rows.Count OrElse c >= Columns.Count Then Exit For
                If Not Rows(r).Cells(c).ReadOnly Then Rows(r).Cells(c).Value = Fmt_Value(c, v)
                c += 1
            Next
            r += 1
        Next
    End Sub
#End Region
End Class

''' <summary>
''' The same grid under the AEC_ names some screens use.
''' </summary>
Public Class AEC_GRID
    Inherits GARDENIA_GRID

    Public Property AEC_Cell_Col_Flg As Boolean
        Get
            Return GARDENIA_Cell_Col_Flg
        End Get
        Set(value As Boolean)
            GARDENIA_Cell_Col_Flg = value
        End Set
    End Property
    Public Property Aec_Img_Click_Flg As Boolean
        Get
            Return GARDENIA_Img_Click_Flg
        End Get
        Set(value As Boolean)
            GARDENIA_Img_Click_Flg = value
        End Set
    End Property
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
        Get
            Return GARDENIA_CellPst_ReadOnlyFlg
        End Get
        Set(value As Boolean)
            GARDENIA_CellPst_ReadOnlyFlg = value
        End Set
    End Property
    Public Property AEC_ReadOnly_Flg As Boolean
        Get
            Return GARDENIA_ReadOnly_Flg
        End Get
        Set(value As Boolean)
            GARDENIA_ReadOnly_Flg = value
        End Set
    End Property
    Public Property AEC_Gyo_CFlg As Boolean
        Get
            Return GARDENIA_Gyo_CFlg
        End Get
        Set(value As Boolean)
            GARDENIA_Gyo_CFlg = value
        End Set
    End Property
    Public Property AEC_SelectCellColor_Flg As Boolean
        Get
            Return GARDENIA_SelectCellColor_Flg
        End Get
        Set(value As Boolean)
            GARDENIA_SelectCellColor_Flg = value
        End Set
    End Property
    Public Property AEC_Cell_EditFlg As Boolean
        Get
            Return GARDENIA_Cell_EditFlg
        End Get
        Set(value As Boolean)
            GARDENIA_Cell_EditFlg = value
        End Set
    End Property
    Public Property AEC_Gyo_Nmax As Integer
        Get
            Return GARDENIA_Gyo_Nmax
        End Get
        Set(value As Integer)
            GARDENIA_Gyo_Nmax = value
        End Set
    End Property
    Public Property AEC_GridName As String
        Get
            Return GARDENIA_GridName
        End Get
        Set(value As String)
            GARDENIA_GridName = value
        End Set
    End Property
    Public Property AEC_CellColorCheckOn As Color
        Get
            Return GARDENIA_CellColorCheckOn
        End Get
        Set(value As Color)
            GARDENIA_CellColorCheckOn = value
        End Set
    End Property
    Public Property AEC_Cell_MAX_Value As Double
        Get
            Return GARDENIA_Cell_MAX_Value
        End Get
        Set(value As Double)
            GARDENIA_Cell_MAX_Value = value
        End Set
    End Property
    Public Property AEC_Cell_MIN_Value As Double
        Get
            Return GARDENIA_Cell_MIN_Value
        End Get
        Set(value As Double)
            GARDENIA_Cell_MIN_Value = value
        End Set
    End Property
    Public Property AEC_LeaveEv_Flg As Short
        Get
            Return GARDENIA_LeaveEv_Flg
        End Get
        Set(value As Short)
            GARDENIA_LeaveEv_Flg = value
        End Set
    End Property
    Public Property AEC_Img_Enb_Change As GARDENIA_Enb_Name
        Get
            Return GARDENIA_Img_Enb_Change
        End Get
        Set(value As GARDENIA_Enb_Name)
            GARDENIA_Img_Enb_Change = value
        End Set
    End Property
    Public Property AEC_Txt_Enb_Change As GARDENIA_Enb_Name
        Get
            Return GARDENIA_Txt_Enb_Change
        End Get
        Set(value As GARDENIA_Enb_Name)
            GARDENIA_Txt_Enb_Change = value
        End Set
    End Property
    Public Property AEC_CellBackColorNotEdit As Color
        Get
            Return GARDENIA_CellBackColorNotEdit
        End Get
        Set(value As Color)
            GARDENIA_CellBackColorNotEdit = value
        End Set
    End Property
    Public Property AEC_CellForeColorNotEdit As Color
        Get
            Return GARDENIA_CellForeColorNotEdit
        End Get
        Set(value As Color)
            GARDENIA_CellForeColorNotEdit = value
        End Set
    End Property
    Public Property AEC_RowCount As Integer
        Get
            Return GARDENIA_RowCount
        End Get
        Set(value As Integer)
            GARDENIA_RowCount = value
        End Set
    End Property
    Public Property AEC_HelpMsgFlag As Boolean
        Get
            Return GARDENIA_HelpMsgFlag
        End Get
        Set(value As Boolean)
            GARDENIA_HelpMsgFlag = value
        End Set
    End Property
    Public Property AEC_HelpMsgCtl As Control
        Get
            Return GARDENIA_HelpMsgCtl
        End Get
        Set(value As Control)
            GARDENIA_HelpMsgCtl = value
        End Set
    End Property
    Public Property AEC_LineNoFlag As Boolean
        Get
            Return GARDENIA_LineNoFlag
        End Get
        Set(value As Boolean)
            GARDENIA_LineNoFlag = value
        End Set
    End Property
    Public Property AEC_EnterFlg As Boolean
        Get
            Return GARDENIA_EnterFlg
        End Get
        Set(value As Boolean)
            GARDENIA_EnterFlg = value
        End Set
    End Property
    Public Property AEC_KeyCmdDelFlg As Boolean
        Get
            Return GARDENIA_KeyCmdDelFlg
        End Get
        Set(value As Boolean)
            GARDENIA_KeyCmdDelFlg = value
        End Set
    End Property
    Public Property AEC_LineMenuFlag As Boolean
        Get
            Return GARDENIA_LineMenuFlag
        End Get
        Set(value As Boolean)
            GARDENIA_LineMenuFlag = value
        End Set
    End Property
    Public Property AEC_HelpMsgTxt(ByVal Col As Integer, ByVal Idx As Integer) As String
        Get
            Return GARDENIA_HelpMsgTxt(Col, Idx)
        End Get
        Set(value As String)
            GARDENIA_HelpMsgTxt(Col, Idx) = value
        End Set
    End Property
End Class
