' Saves the current input by writing three work files into WTN_CPATH and passing that folder to
' File_to_Zip, and reports whether the open data has unsaved edits. SaveCheck compares three pairs
' of edit and original files through funChk_Data, asks the user, runs funSaveDataCheck, then calls
' a frmMain save routine. funSaveDataCheck reports through the shared ErrIndex, ErMsgMoji and
' ErMsgTitl globals and frmError. File_Open_Check judges a name by its ending alone, and
' funGetLoadFilterString builds the open-dialog filter.
Option Compare Text

Module FILE_IO

    Public Sub File_SaveData(ByVal StrFileName As String, ByVal FSW As Integer, ByVal sw As Integer)
        '
        '   ファイル保存（標準）
        '
        '       2015.6.3    GoSub 0000(段面の回転有無チェック）の処理を削除
        '
        '   ＩＮＰＵＴデータコード変換＆一次ファイルへの書き出し
        Call SaveFile_TN5(WTN_CPATH & "WTN_Data.txt")
        Call SaveApdKouYaita(WTN_CPATH & "ApYkData.KYT")
        ' All three files are in WTN_CPATH before File_to_Zip runs. With FSW = 0 the bare name
        ' gets WTN_DPATH in front and .tnz behind, so "pier1" becomes WTN_DPATH & "pier1.tnz"; any
        ' other FSW uses StrFileName as given.
        Call SaveApdHaraOKS(WTN_CPATH & "ApHsData.hos")
        '   新規作成でなければ
        If FSW = 0 Then
            '   ＷＴＮファイル名（ファイル選択で取得)
            StrFileName = WTN_DPATH & StrFileName & ".tnz"
        End If
        'ＴＮファイルへ書き込み
        Call File_to_Zip(WTN_PATH, WTN_CPATH, StrFileName)
        ' sw = 0 saves without touching the menu; any other value passes the final, possibly
        ' expanded, name to UpdateFileMenu.
        If sw <> 0 Then
            '   ファイルメニュー表示
            Call UpdateFileMenu(StrFileName)
        End If


    End Sub

    ''' <summary>
    ''' Returns True when the two files differ line by line. The = and StrComp tests follow Option
    ''' Compare Text, so letter case alone is no difference. A blank line in fname that matches ends
    ''' the comparison as unchanged, and lines after it are never compared.
    ''' </summary>
    Public Function funChk_Data(ByVal fname As String, ByVal chk_fname As String) As Boolean
        Dim rec As String
        Dim chk_rec As String
        Dim rt As Boolean

        '   エラーチェック
        Try
            ' Both names are relative, so they resolve against the current directory. If either
            ' file cannot be read, the result is True and the data counts as changed.
            Using sr As New System.IO.StreamReader(fname, _
                System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' オープンしたファイルが存在する間繰り返す
                Using sr2 As New System.IO.StreamReader(chk_fname, _
                System.Text.Encoding.GetEncoding("Shift-JIS"))
                    rt = False
                    ' Only the first file drives the loop; lines left over in the check file once
                    ' it ends count as a change. Past the end of the check file ReadLine gives Nothing,
                    ' which compares as an empty line.
                    Do While sr.Peek() <> -1
                        'ＯＲＧデータ読み込み
                        rec = sr.ReadLine()
                        'チェックデータ読み込み
                        chk_rec = sr2.ReadLine()

                        If StrComp(rec, chk_rec) <> 0 Then
                            rt = True
                            Exit Do
                        Else
                            If rec = "" Then
                                '   ＯＲＧデータ空白
                                If chk_rec = "" Then
                                    '   チェックデータが空白
                                    Exit Do
                                Else
                                    '   チェックデータは空白ではない
                                    rt = True
                                    Exit Do
                                End If
                            ElseIf chk_rec = "" Then
                                '   ＯＲＧデータは空白でない
                                '   チェックデータが空白（ＯＲＧが空白でなければループ終了
                                If rec = "" Then
                                    Exit Do
                                Else
                                    rt = True
                                    Exit Do
                                End If
                            End If
                        End If
                    Loop
                    ' With no difference found and fname read to its end, leftover lines in
                    ' chk_fname mark a change: fname "A","B" against "A","B","C" gives True. After
                    ' a stop on a blank line fname is not at its end, so the result stays False.
                    If Not rt AndAlso sr.Peek() = -1 AndAlso sr2.Peek() <> -1 Then
                        rt = True
                    End If
                End Using
            End Using
        Catch ex As Exception
            rt = True
        End Try

        funChk_Data = rt
    End Function

    ''' <summary>
    ''' Returns -1 on Cancel, 1 when Yes was chosen and funSaveDataCheck reported a mismatch, and 0
    ''' otherwise; the save call runs even when that check fails.
    ''' </summary>
    Public Function SaveCheck(ByVal FileName As String, ByVal WTN_New_FileName As String) As Integer
        Dim rt As Integer
        Dim WN As Boolean
        Dim InpData As Boolean
        Dim fy As Boolean
        Dim ans As Integer

        '       保存チェック　（更新ありなら、チェック実行)
        fy = funChk_Data("INPDATA.CHK", "ORG.DAT")
        WN = funChk_Data("EDT_KYT.DAT", "ORG_KYT.DAT")
        InpData = funChk_Data("EDT_HOS.DAT", "ORG_HOS.DAT")
        rt = 0
        ' One changed pair is enough to ask; the dialog offers Yes, No and Cancel with No, the
        ' second button, as default.
        If fy = True Or WN = True Or InpData = True Then
            ans = AS_MSG("現在開いているデータは更新されています。" & vbCr & "保存しますか？", vbInformation + vbDefaultButton2 + vbYesNoCancel, "保存確認", Nothing)
            If ans = vbYes Then
                If funSaveDataCheck() <> 0 Then
                    rt = 1
                End If
                If FileName = WTN_New_FileName Then
                    Call frmMain.File_SaveAs()
                Else
                    Call frmMain.File_Save()
                End If
            ElseIf ans = vbCancel Then
                rt = -1
            End If
        End If
        SaveCheck = rt
    End Function

    ''' <summary>
    ''' Returns 1 and opens frmError when no jzd entry with no above 0 has yy within 0.001 of
    ''' jk.tn_tei, and 0 when one does or jzd is empty. For example tn_tei -3.5 and yy -3.5004
    ''' differ by 0.0004 and pass.
    ''' </summary>
    Public Function funSaveDataCheck()
        Dim i As Integer
        Dim Cnt As Integer

        Cnt = 1
        If WTN.jzd.count > 0 Then
            For i = 0 To WTN.jzd.count - 1
                If WTN.jzd.no(i) > 0 Then
                    If Math.Abs(WTN.jzd.yy(i) - WTN.jk.tn_tei) < 0.001 Then
                        Cnt = 0
                        Exit For
                    End If
                End If
            Next
        Else
            Cnt = 0
        End If
        If Cnt Then
            ErrIndex = 0
            ErMsgMoji = "棚底面高と上部工座標が一致しません"
            ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
        End If
        funSaveDataCheck = Cnt
    End Function

    ''' <summary>
    ''' Checks only the name's ending, not that the file exists: 0 for the seven listed kinds, -1
    ''' otherwise. The ending is lowered first, so "DATA.TN4K" passes while "x.tn4" gives -1.
    ''' </summary>
    Public Function File_Open_Check(ByVal StrOpenFileName As String)
        '  オープンファイル存在チェック
        Dim rt As Integer
        rt = 0
        If StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "tnz" Then
            rt = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "tn5" Then
            rt = 1
        ElseIf StrConv(Right(StrOpenFileName, 4), vbLowerCase) = "tn4k" Then
            rt = 1
        ElseIf StrConv(Right(StrOpenFileName, 4), vbLowerCase) = "tn4g" Then
            rt = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "tn3" Then
            rt = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "tn2" Then
            rt = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "wtn" Then
            rt = 1
        End If
        If rt = 0 Then
            File_Open_Check = -1
        Else
            File_Open_Check = 0
        End If
    End Function

    ''' <summary>
    ''' The 開く dialog's filter: every kind File_Open_SetFMenu opens, then the current kind alone.
    ''' NDs_sw, the 任意土圧 screen switch, does not change the kinds that open.
    ''' </summary>
    Public Function funGetLoadFilterString(ByVal NDs_sw As Integer) As String
        ' Pipes separate description and pattern pairs and semicolons separate patterns within a
        ' pair; the first pair lists the seven endings File_Open_Check accepts.
        funGetLoadFilterString = "棚式係船岸 (*.tnz;*.tn5;*.tn4k;*.tn4g;*.tn3;*.tn2;*.wtn)|*.tnz;*.tn5;*.tn4k;*.tn4g;*.tn3;*.tn2;*.wtn" _
            & "|棚式係船岸５ (*.tnz)|*.tnz"
    End Function


End Module
