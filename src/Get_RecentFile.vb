Option Compare Text
Module Get_RecentFile
    Sub GetRecentFile()

        '最近使用したファイルのリストの取得
        Dim sFiles As Object
        Dim r As Integer
        Dim i As Integer

        For i = 0 To 3
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next

        '範囲外参照を避けるためのチェック +++++ 2016.02.19
        If GetSetting("sollaza", "Recent Files", "RecentFile1", "") = vbNullString Then
            Exit Sub
        End If
        sFiles = GetAllSettings("sollaza", "Recent Files")

        ' Each setting fills the item of its key's number (RecentFileN fills RecentFile(N)),
        ' whatever order the registry gives them in; only items 1 to 4 are cleared first.
        r = UBound(sFiles)

        For i = 0 To r
            RecentFile(Val(Mid(sFiles(i, 0), 11))).Text = sFiles(i, 1)
            RecentFile(Val(Mid(sFiles(i, 0), 11))).Visible = True
        Next i

    End Sub
End Module
