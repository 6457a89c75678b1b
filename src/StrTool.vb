''' <summary>
''' Helpers for fixed-width text and number formatting in which widths are measured in Shift_JIS
''' bytes, so full-width characters count as two; addspace, Char_lengthP and Set_Moji all build on
''' that byte count.
''' </summary>
Module StrTool

    Function ValToStr(ByVal X As Object, ByVal fx As String, ByVal i As Integer)
        Dim s

        s = Format(X, fx)

        '全体char数から計算した場合の展開長の差分をスペースで補正
        Dim len_diff As Integer = i - Len(s)
        If 0 < len_diff Then
            ValToStr = Space(i - Len(s)) + s
        Else
            ValToStr = s
        End If

    End Function

    '------------------------------------------------------------------------------------
    '   所定の長さの文字列を作る。　日本文字対応版
    '   [引数]  moji    対象文字列
    '           ln      所定の長さ（バイト長で）
    '           SW      左詰め＝1 右詰め=2
    '           ans     作成された文字列
    '------------------------------------------------------------------------------------
    Sub addspace(dt As String, ln As Integer, SW As Integer, ByRef ans As String)
        Dim Sln, gap As Integer

        Sln = Char_Length(Trim(dt))
        gap = ln - Sln

        ' Text wider than ln is not cut but replaced by ln spaces. Example: ln 5, SW 2 and trimmed
        ' text of 3 bytes give two spaces followed by the text.
        If gap < 0 Then
            ans = Space(ln)
            Exit Sub
        End If

        ' Any SW other than 1 right-justifies.
        If SW = 1 Then
            ans = Trim(dt) & Space(gap)
        Else
            ans = Space(gap) & Trim(dt)
        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    '   文字サイズ
    '-----------------------------------------------------------------------------------------
    Public Function Char_Length(moji As String)
        Char_Length = LenB(moji)
    End Function

    '-----------------------------------------------------------------------------------------
    '   ピクセル数
    '-----------------------------------------------------------------------------------------
    Public Function Char_lengthP(moji As String, nPixel As Integer) As Integer
        ' Example: 3 bytes at nPixel 10 gives 15.
        Char_lengthP = (Char_Length(moji) * nPixel) / 2
    End Function
    '   バイト数を返す
    '   引数：st    文字列
    '   戻値：バイト数
    '   機能：指定文字列のバイト数を返す
    Public Function LenB(ByVal st As String) As Integer
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(st)
    End Function

    Public Function NumToAlpha(ByVal n As Long) As String
        NumToAlpha = ""

        '1以下ゼロおよび負数は計算対象外
        If n < 1 Then
            ' Assigning -1 to the String result returns the text "-1".
            NumToAlpha = -1
            Exit Function
        End If

        Dim s As String, d As Long
        '一番右の１桁を求める
        s = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", ((n - 1) Mod 26 + 1), 1)

        ' Builds base-26 letters with no zero digit by shifting down one at each step. Example: 28
        ' gives B, then n becomes 1 and A is prepended, giving AB; 26 stays Z.
        Do While n > 26
            d = n - 1
            n = d \ 26

            s = Mid("ABCDEFGHIJKLMNOPQRSTUVWXYZ", ((n - 1) Mod 26 + 1), 1) & s
        Loop

        NumToAlpha = s
        Exit Function
    End Function

    Public Function Set_Moji(ByVal Moji As String, ByVal p As Integer) As String
        ' Static keeps one encoding object across calls.
        Static enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS") 'ShiftJIS

        Set_Moji = ""
        Dim i As Integer
        Dim Moji1 As String
        Dim cnt As Integer = 0

        For i = 0 To Moji.Length - 1
            Moji1 = Mid(Moji, i + 1, 1)
            If enc.GetByteCount(Moji1) = 2 Then
                cnt = cnt + 2
            Else
                cnt = cnt + 1
            End If
            ' Stops at the first character that would overflow p bytes, so a full-width character
            ' is dropped whole. Example: p 3 on ＡＢc keeps only Ａ.
            If cnt > p Then
                Exit For
            Else
                Set_Moji = Set_Moji + Moji1
            End If
        Next

        Set_Moji = Trim(Set_Moji)
    End Function

End Module
