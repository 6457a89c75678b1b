''' <summary>
''' Fills a checked list box with one fixed-width row per numbered pile entry of include.WTN.Nya,
''' then ticks the rows whose numbers appear in the two selection lists of include.WTN.ny. Entries
''' numbered zero or less get no row, so ListPos maps an array index to its row in the list.
''' </summary>
Module Set_List_Yit
    Public Sub Set_List_NiniYaita(ByVal Lst As CheckedListBox)
        ' Builds the rows first, because the checking step below addresses rows by position and
        ' they must already exist.
        Set_List_Yaita(Lst, include.WTN.Nya) '矢板リスト設定
        Set_List_Yaita_Data(Lst, include.WTN.Nya, include.WTN.ny)
    End Sub

    '------------------------------------------------------------------------------------
    '  矢板リスト設定
    '
    '   [引数]    Lst     矢板リスト
    '
    '------------------------------------------------------------------------------------
    Private Sub Set_List_Yaita(ByVal lst As CheckedListBox, ByRef Nya As include.Yaita_Data)
        Dim i As Integer
        Dim wkTmp As String
        Dim st As String

        '矢板リストボックス消去
        lst.Items.Clear()

        '矢板数分ループ
        wkTmp = ""
        ' Column widths are Shift_JIS byte counts set through addspace: the name is left-justified
        ' in 25, then comes a 12-character type label, then W, ii and ZZ are right-justified in
        ' 10, 18 and 18.
        For i = 0 To Nya.count - 1
            '矢板データ無しは設定対象外
            If Nya.no(i) <= 0 Then
                Continue For
            End If

            '矢板名
            Call StrTool.addspace(Nya.nm(i), 25, 1, wkTmp)
            st = wkTmp

            '矢板種別
            If Nya.dsw(i) = 0 Then
                Select Case Nya.ysw(i)
                    Case 0
                        st = st & " Ｕ形       "
                    Case 1
                        st = st & " Ｚ形       "
                    Case 2
                        st = st & " ハット形   "
                    Case Else
                        st = st & " Ｕ形       "
                End Select
            Else
                Select Case Nya.ysw(i)
                    Case 0
                        st = st & "*Ｕ形       "
                    Case 1
                        st = st & "*Ｚ形       "
                    Case 2
                        st = st & "*ハット形   "
                    Case Else
                        st = st & "*Ｕ形       "
                End Select
            End If
            '幅
            Call StrTool.addspace(Format(Nya.W(i), "#0"), 10, 2, wkTmp)
            st = st & wkTmp
            Call StrTool.addspace(Format(Nya.ii(i), ""), 18, 2, wkTmp)
            st = st & wkTmp
            Call StrTool.addspace(Format(Nya.ZZ(i), ""), 18, 2, wkTmp)
            st = st & wkTmp

            lst.Items.Add(st)
        Next i
    End Sub

    Private Sub Set_List_Yaita_Data(ByVal lst As CheckedListBox, ByRef Nya As include.Yaita_Data, ByRef ny As include.NiniYaita_Joken)
        Dim j As Integer
        Dim i As Integer

        '強制矢板数分ループ
        For i = 0 To ny.kycc - 1
            '矢板数分ループ
            For j = 0 To Nya.count - 1
                ' The first pass matches kyno numbers against dsw 0 entries; Exit For leaves only
                ' the inner loop, so each listed number ticks at most the first matching row.
                If Nya.dsw(j) = 0 Then
                    '矢板番号が一致したらチェック入
                    If ny.kyno(i) = Nya.no(j) AndAlso Nya.no(j) > 0 Then
                        lst.SetItemChecked(ListPos(Nya, j), True)
                        Exit For
                    End If
                End If
            Next j
        Next i

        For i = 0 To ny.aycc - 1
            '矢板数分ループ
            For j = 0 To Nya.count - 1
                ' The second pass only considers entries whose dsw is exactly 1 and matches them
                ' against the ayno numbers.
                If Nya.dsw(j) = 1 Then
                    '矢板番号が一致したらチェック入
                    If ny.ayno(i) = Nya.no(j) AndAlso Nya.no(j) > 0 Then
                        lst.SetItemChecked(ListPos(Nya, j), True)
                        Exit For
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Example: with no = {5, 0, 7}, index 2 gives row 1, because the entry numbered 0 has no row.
    ''' The entry at j itself is not counted.
    ''' </summary>
    Public Function ListPos(ByRef Nya As include.Yaita_Data, ByVal j As Integer) As Integer
        Dim k As Integer
        Dim pos As Integer = 0
        For k = 0 To j - 1
            If Nya.no(k) > 0 Then pos += 1
        Next k
        Return pos
    End Function

End Module
