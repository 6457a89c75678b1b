Module Set_List_Tz

    '*********************************************************
    '	Set_List_Taizai
    '
    '	機能　：材料のリスト表示
    '	返り値：
    '	引数　：Lst As CheckedListBox リストボックス
    '		    Index As Integer プロパティーパラメータのIndex
    '
    '	備考　：リストボックスの設定
    '         ボタンがクリックされたので再設定
    '*********************************************************
    Public Sub Set_List_Taizai(ByVal Lst As CheckedListBox, ByVal Index As Integer)
        ' Fill first, then set check states. Index chooses the Tzi entry, 0-3 as in
        ' Get_Taizai_Data.
        Call Set_List_Tai(Lst, Index, WTN.Tzi)        ' リストボックスの設定
        Call Set_List_Tai_Data(Lst, Index, WTN.Tzi)
    End Sub

    '*********************************************************
    '	Set_List_Tai
    '
    '	機能　：材料のリスト表示
    '	返り値：
    '	引数　：Lst As CheckedListBox リストボックス
    '		    Index As Integer プロパティーパラメータのIndex
    '		    Tzi As Taizai_Data() 材料のパラメータ
    '	備考　：
    '*********************************************************
    Private Sub Set_List_Tai(ByVal Lst As CheckedListBox, ByVal Index As Integer, ByRef Tzi() As Taizai_Data)
        Dim i As Integer

        Lst.Items.Clear()
        Lst.Items.Add("    全選択")
        ' Row 0 is select-all, then nm(1..count), so row i matches nm(i).
        For i = 1 To Tzi(Index).count
            Lst.Items.Add(Tzi(Index).nm(i))
        Next i

    End Sub

    '*********************************************************
    '	Set_List_Tai_Data
    '
    '	備考　：材料のリスト表示の設定
    '*********************************************************
    Private Sub Set_List_Tai_Data(ByVal Lst As CheckedListBox, ByVal Index As Integer, ByRef Tzi() As Taizai_Data)
        Dim i As Integer

        ' Selects the select-all row.
        Lst.SelectedIndex = 0

        For i = 1 To Tzi(Index).count
            If Tzi(Index).SW(i) <> 0 Then
                Lst.SetItemChecked(i, True)
            Else
                Lst.SetItemChecked(i, False)
            End If
        Next i

        ' SW(0) drives the select-all row and is applied after the single items.
        i = 0
        If Tzi(Index).SW(i) <> 0 Then
            Lst.SetItemChecked(i, True)
        Else
            Lst.SetItemChecked(i, False)
        End If
    End Sub


End Module
