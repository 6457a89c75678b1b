' Loads one of four Shift-JIS material tables from the WTN_PATH folder into the matching
' Taizai_Data slot and shows its names in a ListBox. Get_Taizai_Data maps Index 0 to 3 onto Tzi(0)
' to Tzi(3). Each file has its own header layout. The routine resets the slot, reads the count and
' the names, then rebuilds the list with a select-all row first. Because of that first row, each
' name's list position equals its index in nm, so a selected row maps straight back to the data.
Imports System
Imports System.IO
Imports System.Text

Module FILE_I_Taizai

    '*********************************************************
    '	Get_Taizai_Data
    '
    '	機能　：材料用ＤＡＴファイルの入力
    '	返り値：
    '	引数　：Index As Integer 材料№ - 1
    '		    Taizai_List As ListBox
    '		    Tzi As Taizai_Data()
    '
    '	備考　：材料のリスト表示
    '　　　　　 材料リストをコンボボックスに設定
    '*********************************************************
    Public Sub Get_Taizai_Data(ByVal Index As Integer, ByVal Taizai_List As ListBox, ByRef Tzi() As Taizai_Data)
        Dim i As Integer
        Dim fn, buf As String

        ' Index is zero-based; a value outside 0..3 matches no Case, so both the slot and the list
        ' are left untouched.
        Dim no As Integer = Index + 1     '材料№

        ' These calls change the process-wide current drive and folder, which remain changed after
        ' the call returns.
        ChDrive(WTN_PATH)               ' 作業 Drive 変更
        ChDir(WTN_PATH)                 ' 作業ディレクトリ　変更

        Select Case no
            Case 1  '鉄骨ファイル TIRDD.DAT
                Tzi(0).Init()

                fn = WTN_PATH & "\" & "TIRDD.DAT"
                Using reader As New StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    ' The count is on the fourth line, so the three lines before it are skipped.
                    ' The line after the count is read and dropped before the names start.
                    buf = reader.ReadLine
                    buf = reader.ReadLine
                    buf = reader.ReadLine
                    buf = reader.ReadLine

                    ' Val reads the leading number on the line, so a blank or non-numeric line
                    ' gives 0 and no names are read; nm must reach index count.
                    Tzi(0).count = Val(buf)
                    buf = reader.ReadLine
                    For i = 1 To Tzi(0).count
                        buf = reader.ReadLine
                        ' The name is the row's text from column 14 on, with four spaces and a φ
                        ' in front.
                        Tzi(0).nm(i) = "    " & "φ" & Mid(buf, 14)
                    Next
                    reader.Close()

                    Taizai_List.Items.Clear()
                    Taizai_List.Items.Add("    全選択")
                    For i = 1 To Tzi(0).count
                        Taizai_List.Items.Add(Tzi(0).nm(i))
                    Next
                End Using


            Case 2  '鉄筋ファイル TIBL.DAT
                Tzi(1).Init()

                fn = WTN_PATH & "\" & "TIBL.DAT"
                Using reader As New StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    ' This file has a single header line before its count, unlike cases 1 and 3.
                    buf = reader.ReadLine
                    buf = reader.ReadLine

                    Tzi(1).count = Val(buf)
                    buf = reader.ReadLine
                    For i = 1 To Tzi(1).count
                        buf = reader.ReadLine
                        ' Only the first seven characters of each row are kept as the name.
                        Tzi(1).nm(i) = "    " & Left(buf, 7)
                    Next
                    reader.Close()

                    Taizai_List.Items.Clear()
                    Taizai_List.Items.Add("    全選択")
                    For i = 1 To Tzi(1).count
                        Taizai_List.Items.Add(Tzi(1).nm(i))
                    Next
                End Using


            Case 3  '鉄筋かぶりファイル TIKBL.DAT
                Tzi(2).Init()

                fn = WTN_PATH & "\" & "TIKBL.DAT"
                Using reader As New StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    buf = reader.ReadLine
                    buf = reader.ReadLine
                    buf = reader.ReadLine
                    buf = reader.ReadLine

                    Tzi(2).count = Val(buf)
                    buf = reader.ReadLine
                    For i = 1 To Tzi(2).count
                        buf = reader.ReadLine
                        Tzi(2).nm(i) = "    " & Left(buf, 7)
                    Next
                    reader.Close()

                    Taizai_List.Items.Clear()
                    Taizai_List.Items.Add("    全選択")
                    For i = 1 To Tzi(2).count
                        Taizai_List.Items.Add(Tzi(2).nm(i))
                    Next
                End Using


            Case 4  'ﾌﾟﾚｷｬｽ板ファイル TIROP.DAT
                Tzi(3).Init()

                fn = WTN_PATH & "\" & "TIROP.DAT"
                Using reader As New StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    buf = reader.ReadLine
                    buf = reader.ReadLine

                    Tzi(3).count = Val(buf)
                    buf = reader.ReadLine
                    For i = 1 To Tzi(3).count
                        buf = reader.ReadLine
                        Tzi(3).nm(i) = "    " & Left(buf, 7)
                    Next
                    reader.Close()

                    Taizai_List.Items.Clear()
                    Taizai_List.Items.Add("    全選択")
                    For i = 1 To Tzi(3).count
                        Taizai_List.Items.Add(Tzi(3).nm(i))
                    Next
                End Using

        End Select
    End Sub


End Module
