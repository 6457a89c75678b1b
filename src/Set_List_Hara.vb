''' <summary>
''' Shows the section-steel table WTN.Hrs in a CheckedListBox. Set_List_Hara_Okos first rebuilds the
''' rows, then applies the check marks from the SW flags. Row 0 is a select-all row and row i shows
''' entry i, so the rows must be filled before the checks or SetItemChecked would address rows that
''' do not exist.
''' </summary>
Module Set_List_Hara

    '*********************************************************
    '	Set_List_Hara_Okos
    '
    '	機能　：原寸用鋼材表示
    '	返り値：
    '	引数　：Lst As CheckedListBox リストボックス
    '
    '	備考　：
    '*********************************************************
    Public Sub Set_List_Hara_Okos(ByVal Lst As CheckedListBox)
        Call Set_List_Hroks(Lst, WTN.Hrs)        ' リストボックスの設定
        Call Set_List_Hroks_Data(Lst, WTN.Hrs)
    End Sub

    '*********************************************************
    '	Set_List_Hroks
    '
    '	機能　：原寸用鋼材表示
    '	返り値：
    '	引数　：Lst As CheckedListBox リストボックス
    '		    Hrs As Hroks_Data   パラメータ
    '
    '	備考　：リストボックスの設定
    '	　　　　 ボタンがクリックされたので再設定
    '	　　　　　リストボックスにH型、溝型鋼を追加する
    '*********************************************************
    Private Sub Set_List_Hroks(ByVal Lst As CheckedListBox, ByRef Hrs As Hroks_Data)
        Dim i As Integer
        Dim str0, str1 As String

        Lst.Items.Clear()
        Lst.Items.Add("                 全 選 択")


        For i = 1 To Hrs.count
            str0 = ""
            str1 = ""

            ' When dsw(i) is 0, the row is built from the four dt values plus ii and ZZ. Any other
            ' value builds it from the name plus ii and ZZ.
            If Hrs.dsw(i) = 0 Then
                '溝型鋼
                Call addspace(Format(Hrs.dt(0, i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.dt(1, i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.dt(2, i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.dt(3, i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.ii(i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.ZZ(i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace("溝形鋼", 13, 2, str0)
                str1 = str1 & str0
            Else
                'H形鋼
                Call addspace("     " & Hrs.nm(i), 40, 1, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.ii(i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace(Format(Hrs.ZZ(i), "0.0"), 10, 2, str0)
                str1 = str1 & str0
                Call addspace("Ｈ形鋼", 13, 2, str0)
                str1 = str1 & str0
            End If

            Lst.Items.Add(str1)

        Next i

    End Sub


    '*********************************************************
    '	Set_List_Hroks_Data
    '
    '	機能　：原寸用鋼材表示の設定
    '	返り値：
    '	引数　：Lst As CheckedListBox リストボックス
    '		    Hrs As Hroks_Data   パラメータ
    '
    '	備考　：
    '*********************************************************
    Private Sub Set_List_Hroks_Data(ByVal Lst As CheckedListBox, ByRef Hrs As Hroks_Data)
        Dim i As Integer

        Lst.SelectedIndex = 0

        For i = 1 To Hrs.count
            ' Any nonzero SW value checks the row; SW needs indexes 0 to count.
            If Hrs.SW(i) <> 0 Then
                Lst.SetItemChecked(i, True)
            Else
                Lst.SetItemChecked(i, False)
            End If
        Next i

        i = 0
        ' The select-all row takes its state from SW(0) and is set after all the item rows.
        If Hrs.SW(i) <> 0 Then
            Lst.SetItemChecked(i, True)
        Else
            Lst.SetItemChecked(i, False)
        End If

    End Sub

End Module
