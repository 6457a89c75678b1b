' Overwrites YAITA_F.DAT in WTN_PATH with two Shift-JIS lines, the integer flag sw as text and a
' fixed '#' note, and rethrows any write failure.
Option Strict Off
Option Explicit On
Module FILE_O_KYit
    ' *********************************************************************************************
    '   結果用データ（YAITA_F.DAT)
    '   保存
    '   PARAM:  sw    耐力算出表示　0:現データ   0以外:旧データ
    '   RETURN:  なし
    ' *********************************************************************************************
    Public Sub Save_YAITA_F(ByVal sw As Integer)

        Dim wrioch As String
        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        '保存先のファイルパス
        Dim WTNFilePath As String = WTN_PATH & "\" & "YAITA_F.DAT"
        Try
            Using wf As New System.IO.StreamWriter(WTNFilePath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The flag is written as decimal text, so -1 becomes "-1"; any nonzero value marks
                ' old data.
                wrioch = sw.ToString      '耐力算出表示 0:現データ   0以外:旧データ
                wf.WriteLine(wrioch)

                wrioch = "#鋼矢板腐食後の断面性能データ用フラグ  0：現データ  0以外：旧データ"
                wf.WriteLine(wrioch)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Module
