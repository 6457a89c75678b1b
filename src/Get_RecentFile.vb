Option Compare Text
Module Get_RecentFile
    Sub GetRecentFile()

        '最近使用したファイルのリストの取得
        Dim sFiles As Object
        Dim r As Integer
        Dim i As Integer

        '範囲外参照を避けるためのチェック +++++ 2016.02.19
        If GetSetting("sollaza", "Recent Files", "RecentFile1", "") = vbNullString Then
            Exit Sub
        End If
        sFiles = GetAllSettings("sollaza", "Recent Files")

        For i = 0 To 3
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next

        ' Setting row i fills RecentFile(i + 1) with its value from column 1; only items 1 to 4
        ' are cleared first.
        r = UBound(sFiles)

        For i = 0 To r
            RecentFile(i + 1).Text = sFiles(i, 1)
            RecentFile(i + 1).Visible = True
        Next i

    End Sub
End Module
