' Keeps a four-slot recent-file list in the registry under "sollaza", section "Recent Files", and
' supplies helpers that split Windows paths at backslashes, cut the first space-separated token
' from a string, and skip '$' comment lines in a reader. UpdateFileMenu runs OnRecentFileList to
' pick a slot, then WriteRecentFile to shift entries and put the name first, then GetRecentFile.
' Option Compare Text makes the = and <> string tests case-insensitive, so "C:\A.DAT" matches
' "c:\a.dat" in the lookup.
Option Compare Text
Option Strict Off
Option Explicit On
Module FILE_TOOL
    '*******************************************************************************
    '　ファイルメニュー更新
    '*******************************************************************************
    Public Sub UpdateFileMenu(ByVal FileName As String)

        Dim nPos As Integer
        ' nPos comes back as the matching slot, or as 4 when the name is new; the -1 or 0 result
        ' is not used here.
        OnRecentFileList(FileName, nPos)
        WriteRecentFile(FileName, nPos)           'レジストリ書込み
        GetRecentFile()

    End Sub
    '********************************************************************************
    '　"最近使ったファイル"から該当ファイルを探し出す (...)
    '
    ' 戻り値： nPos 
    '*******************************************************************************
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer

        ' Exit Function leaves nPos at the matching index; RecentFile must have entries 1 to 4.
        For nPos = 1 To 4
            If RecentFile(nPos).Text = FileName Then
                OnRecentFileList = -1               '既存のファイル
                Exit Function
            End If
        Next nPos
        OnRecentFileList = 0       '存在しないファイル
        ' After a full loop nPos would be 5, so it is reset to the last slot, whose old entry is
        ' then dropped.
        nPos = 4                   'レジストリへ書き込む位置

    End Function
    '********************************************************************************
    '　レジストリへ書き込む
    '　 入力：  nPos 書き込む最大の位置
    '*******************************************************************************
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)

        Dim szSubKey As String            'サブメニューのキー
        Dim szEntry As String             'エントリ
        Dim szTitle As String      'ファイル名

        Dim nI As Integer

        ' Copying runs from the highest slot down, so each entry moves before its source is
        ' overwritten. With nPos 2, slot 1 is copied over the old copy of the name in slot 2, and
        ' the name then goes into slot 1. With nPos 4, entries move 3 to 4, 2 to 3 and 1 to 2.
        ' Empty entries are not copied.
        For nI = nPos - 1 To 1 Step -1
            szSubKey = "RecentFile" & CStr(nI)
            szTitle = GetSetting("sollaza", "Recent Files", szSubKey, "")
            If szTitle <> "" Then
                szEntry = "RecentFile" & CStr(nI + 1)
                SaveSetting("sollaza", "Recent Files", szEntry, szTitle)
            End If
        Next nI

        '新しいファイル名を書き込み
        SaveSetting("sollaza", "Recent Files", "RecentFile1", FileName)

    End Sub

    '*******************************************************************************
    '*　概要   : フルパス文字列より　ファイル名を取得する
    '*　返り値   : ファイル名
    '*　機能   :
    '*******************************************************************************
    Public Function funSrchFileName(fullpath As String) As String

        Dim i, k As Integer
        Dim idot As Integer

        i = 1
        k = 0
        Do
            idot = InStr(i, fullpath, "\", CompareMethod.Text)        '"\"検索
            If idot = 0 Then Exit Do
            i = idot + 1
            k = k + 1
            If (k > 999) Then Exit Do
        Loop

        ' For "C:\dir\calc.dat", i is 8 and the last dot is at 12, so dotpos 4 yields "calc". With
        ' no dot after the last backslash, dotpos stays 999 and the rest is returned. A name
        ' starting with a dot yields "".
        idot = InStrRev(fullpath, ".", Len(fullpath), CompareMethod.Text)          '"."検索
        Dim dotpos = 999
        If idot >= i Then dotpos = idot - i

        funSrchFileName = Mid(fullpath, i, dotpos)

    End Function
    '*******************************************************************************
    '*　概要   : フルパス文字列より　ファイルパスを取得する
    '*　返り値   : ファイルパス
    '*　機能   :
    '*******************************************************************************
    Public Function funSrchFilePath(fullpath As String) As String

        Dim i, k As Integer
        Dim idot As Integer

        i = 1
        k = 0
        Do
            idot = InStr(i, fullpath, "\", CompareMethod.Text)        '"\"検索
            If idot = 0 Then Exit Do
            i = idot + 1
            k = k + 1
            If (k > 999) Then Exit Do
        Loop

        ' i is one past the last backslash, so "C:\dir\calc.dat" gives "C:\dir\" and a string
        ' without backslashes gives "".
        funSrchFilePath = Mid(fullpath, 1, i - 1)

    End Function
    '*********************************************************************************
    '　トップコマンドをカット
    '*　戻り値
    '　cmd  カットしたコマンド
    '********************************************************************************
    Public Sub TopCmd(ByRef buf As String, ByRef cmd As String)
        Dim k As Integer
        ' With "LOAD file.dat", k is 5, cmd becomes "LOAD" and buf becomes "file.dat". With no
        ' space, k is 0, so cmd is empty and buf keeps the whole trimmed text.
        k = InStr(buf, " ", CompareMethod.Text)
        cmd = Trim(Mid(buf, 1, k))
        buf = Trim(Mid(buf, k + 1))
    End Sub
    '*********************************************************************************
    '　コメントを読み飛ばす
    '*　戻り値
    '　コメント以外の最初の行
    '********************************************************************************
    Public Function funSkipRead(ByVal Sr As System.IO.StreamReader) As String

        Dim lin As String

        Do While (Sr.Peek() <> -1)
            lin = Sr.ReadLine
            ' Only a '$' in the first column marks a comment, so an indented '$' line is returned.
            ' A blank line returns "", the same as end of stream.
            If Left(lin, 1) <> "$" Then
                funSkipRead = Trim(lin)
                funSkipRead = funSkipRead
                Exit Function
            End If
        Loop
        funSkipRead = ""
    End Function

    '*******************************************************************************
    '*　概要   : フルパス文字列より　ファイルパスとファイル名を取得する
    '*******************************************************************************
    Public Sub GetFilePath(moji As String, ByRef FPath As String, ByRef fname As String)

        Dim i As Integer
        If Len(moji) <= 0 Then
            FPath = ""
            fname = ""
            Exit Sub
        End If
        i = Len(moji)
        ' The backward scan stops at the last backslash, so "C:\dir\calc.dat" gives "C:\dir\" and
        ' "calc.dat". With no backslash, i ends at 0, FPath is empty and fname is the whole
        ' string.
        Do While i >= 1
            If Mid(moji, i, 1) = "\" Then Exit Do
            i = i + -1
        Loop

        FPath = Mid(moji, 1, i)
        fname = Mid(moji, i + 1)
    End Sub


End Module
