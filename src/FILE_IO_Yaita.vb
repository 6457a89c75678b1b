' Loads records into a Yaita_Data and writes part of them back. Get_KoYaita_Data_ resets the
' target and reads seven YAITA files from the data folder through Read_KoYit_Data, marking rows
' with dsw 0. Get_AddYaita_Data_ appends a versioned .KYT file's rows at Nya.count with dsw 1, so
' calling it afterwards keeps both sets. SaveApdKouYaita_ writes dsw 1 rows back in the <3.00>
' layout that reader takes; the short public subs run the same code on WTN.Nya.
Option Compare Text

Module FILE_IO_Yaita


    Public Sub Get_KoYaita_Data(ByVal cPath As String)
        Call Get_KoYaita_Data_(cPath, WTN.Nya)
    End Sub

    Public Sub Get_KoYaita_Data_(ByVal cPath As String, ByRef Nya As Yaita_Data)
        '
        '   既設矢板データファイル　読込み
        '
        Dim j As Integer
        Dim Kai As Integer
        ' Files YAITA.D01 to YAITA.D07 are read in order; the number j also picks each row's ysw
        ' in Read_KoYit_Data.
        Kai = 7
        '   PATHの登録（オープンしているデータファイルのPATH)
        ChDrive(cPath)
        ' ChDir changes the process's current directory, so the relative YAITA names resolve in
        ' cPath, and the change stays in force for later relative opens such as funChk_Data's.
        ChDir(cPath)
        '   変数の初期化
        Call Nya.Init()

        ' Counting restarts at 0, so each call replaces earlier rows instead of adding to them.
        Nya.count = 0
        For j = 1 To Kai
            Call Read_KoYit_Data("YAITA.D0" & Format(j, ""), 0, j, Nya)
        Next
    End Sub

    ''' <summary>
    ''' Appends one row per non-comment line at Nya.count and always returns 0. A missing file, an
    ''' empty line or a line with fewer than 14 comma fields raises an exception that is caught
    ''' silently and ends that file; rows already added stay, since count advances per row.
    ''' </summary>
    Private Function Read_KoYit_Data(ByVal FileName As String, ByVal sw As Integer, ByVal ysw As Integer, ByRef Nya As Yaita_Data) As Integer
        Dim i As Integer
        Dim J As Integer
        Dim rec As String
        Dim sp() As String

        '   エラーチェック
        Try
            Using SR As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                J = Nya.count
                Do While SR.Peek() >= 0
                    rec = SR.ReadLine()
                    If Mid(rec, 1, 1) = "#" Then
                        '   コメント行の場合
                    Else
                        '   可変長データの読込み
                        sp = rec.Split(CChar(","))
                        ' Fields 0, 1, 2, 9, 12 and 13 are used; Val takes the leading number and
                        ' gives 0 for text, and the name loses its surrounding quotes.
                        i = Val(sp(0))
                        Nya.no(J) = i
                        Nya.nm(J) = sp(1).Trim(CChar(""""))
                        Nya.ZZ(J) = Val(sp(2))
                        Nya.ii(J) = Val(sp(9))
                        Nya.Mr(J) = 0.0#
                        Nya.W(J) = Val(sp(12))
                        Nya.m_A(J) = Val(sp(13))
                        Nya.dsw(J) = sw
                        ' The file number decides ysw: YAITA.D03 rows get 1, YAITA.D05 rows get 2,
                        ' all other files 0.
                        Select Case ysw
                            Case 1
                                Nya.ysw(J) = 0
                            Case 2
                                Nya.ysw(J) = 0
                            Case 3
                                Nya.ysw(J) = 1
                            Case 4
                                Nya.ysw(J) = 0
                            Case 5
                                Nya.ysw(J) = 2
                            Case 6
                                Nya.ysw(J) = 0
                            Case 7
                                Nya.ysw(J) = 0
                            Case 8
                                Nya.ysw(J) = 0
                        End Select
                        J = J + 1
                        Nya.count = J
                    End If
                Loop
            End Using
        Catch ex As Exception

        End Try
        Return 0
    End Function

    Public Sub Get_AddYaita_Data(ByVal DPath As String, ByVal DFile As String)
        Call Get_AddYaita_Data_(DPath, DFile, WTN.Nya)
    End Sub

    ''' <summary>
    ''' Opens DPath &amp; DFile &amp; ".KYT" directly, so DPath has to end with a separator. An
    ''' absent file adds nothing; a read error is caught silently, keeping rows appended before it.
    ''' Rows are read until the file ends.
    ''' </summary>
    Public Sub Get_AddYaita_Data_(ByVal DPath As String, ByVal DFile As String, ByRef Nya As Yaita_Data)
        '
        '   追加矢板読込み
        '
        Dim i As Integer
        Dim rec As String
        Dim sp() As String
        Dim Yaita_Name As String = ""
        Dim fname As String
        Dim ZZ As Double
        Dim ii As Double
        Dim Mr
        Dim W As Double
        Dim m_A As Double
        Dim ver As Integer
        Dim ysw As Integer
        '       PATH名 + "\" + "FILE名" + ".KYT"
        fname = DPath & DFile & ".KYT"
        '   ファイルがあればデータ取得
        If System.IO.File.Exists(fname) Then
            Try
                Using sr As New System.IO.StreamReader(fname, _
                    System.Text.Encoding.GetEncoding("Shift-JIS"))
                    ' オープンしたファイルが存在する間繰り返す
                    rec = ""
                    rec = sr.ReadLine()
                    ' The header is compared without quotes or spaces: "<3.00>" and "<2.00>" are
                    ' followed by a count line, while any other first line is itself the count of
                    ' a version 1 file, and rec becomes "<1.00>" to choose that layout.
                    rec = rec.Replace("""", "")
                    Select Case Trim(rec)
                        Case "<3.00>"
                            ver = Val(sr.ReadLine())
                        Case "<2.00>"
                            ver = Val(sr.ReadLine())
                        Case Else
                            '   ver1.00
                            ver = Val(Trim(rec))
                            rec = "<1.00>"
                    End Select
                    Do While sr.Peek() >= 0
                        ' ファイルを 1 行ずつ読み込む
                        '   可変長データの読込み
                        Select Case Trim(rec)
                            ' Version 1 rows hold no, name, ii, ZZ, Mr, W; version 2 adds m_A as
                            ' field 6 and version 3 ysw as field 7, older layouts giving 0. Here
                            ' ii precedes ZZ, the reverse of the YAITA files.
                            Case "<1.00>"
                                sp = sr.ReadLine().Split(CChar(","))
                                i = Val(sp(0))
                                Yaita_Name = sp(1).Replace("""", "")
                                ii = Val(sp(2))
                                ZZ = Val(sp(3))
                                Mr = Val(sp(4))
                                W = Val(sp(5))
                                m_A = 0
                                ysw = 0
                            Case "<2.00>"
                                sp = sr.ReadLine().Split(CChar(","))
                                i = Val(sp(0))
                                Yaita_Name = sp(1).Replace("""", "")
                                ii = Val(sp(2))
                                ZZ = Val(sp(3))
                                Mr = Val(sp(4))
                                W = Val(sp(5))
                                m_A = Val(sp(6))
                                ysw = 0
                            Case "<3.00>"

                                sp = sr.ReadLine().Split(CChar(","))
                                i = Val(sp(0))
                                Yaita_Name = sp(1).Replace("""", "")
                                ii = Val(sp(2))
                                ZZ = Val(sp(3))
                                Mr = Val(sp(4))
                                W = Val(sp(5))
                                m_A = Val(sp(6))
                                ysw = Val(sp(7))
                        End Select

                        Nya.no(Nya.count) = i
                        Nya.nm(Nya.count) = Yaita_Name
                        Nya.ii(Nya.count) = ii
                        Nya.ZZ(Nya.count) = ZZ
                        ' Mr is parsed above but stored as 0, and dsw 1 marks the row for
                        ' SaveApdKouYaita_, which also needs no above 0.
                        Nya.Mr(Nya.count) = 0.0#
                        Nya.W(Nya.count) = W
                        Nya.m_A(Nya.count) = m_A
                        Nya.dsw(Nya.count) = 1
                        Nya.ysw(Nya.count) = ysw
                        Nya.count = Nya.count + 1
                    Loop
                    ' ストリームを閉じる
                End Using


            Catch ex As Exception

            End Try
        End If
    End Sub


    Public Sub SaveApdKouYaita(ByVal fname As String)
        Call SaveApdKouYaita_(fname, WTN.Nya)
    End Sub

    ''' <summary>
    ''' Packs rows with dsw 1 and no above 0 into wdat from index 0, then overwrites fname. With dsw
    ''' 0,1,1 and no 5,6,0 only the second row stays, so the count line is 1; YAITA-file rows carry
    ''' dsw 0 and are never written.
    ''' </summary>
    Public Sub SaveApdKouYaita_(ByVal fname As String, ByRef Nya As Yaita_Data)
        Dim rec As String
        Dim i As Integer
        Dim wdat As New Yaita_Data

        wdat.Init()
        wdat.count = 0

        '   カウント数が０は対象外
        For i = 0 To Nya.count - 1
            If Nya.dsw(i) = 1 And Nya.no(i) > 0 Then
                wdat.no(wdat.count) = Nya.no(i)
                wdat.nm(wdat.count) = Nya.nm(i)
                wdat.ii(wdat.count) = Nya.ii(i)
                wdat.ZZ(wdat.count) = Nya.ZZ(i)
                wdat.Mr(wdat.count) = Nya.Mr(i)
                wdat.W(wdat.count) = Nya.W(i)
                wdat.m_A(wdat.count) = Nya.m_A(i)
                wdat.dsw(wdat.count) = Nya.dsw(i)
                wdat.ysw(wdat.count) = Nya.ysw(i)
                wdat.count = wdat.count + 1
            End If
        Next

        Try
            Using SW As New System.IO.StreamWriter(fname, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                '   バージョン
                rec = "<3.00>"
                SW.WriteLine(rec)
                '   データ件数
                rec = wdat.count
                SW.WriteLine(rec)

                For i = 0 To wdat.count - 1
                    '   可変長データ
                    rec = wdat.no(i) & "," & """" & Trim(wdat.nm(i)) & """" & "," & wdat.ii(i) & "," & wdat.ZZ(i) & "," & 0.0# & "," & wdat.W(i) & "," & wdat.m_A(i) & "," & wdat.ysw(i)
                    SW.WriteLine(rec)
                Next
                'ストリームを閉じた時に書き込みされる
                SW.Close()
            End Using
        Catch ex As Exception
            ' A write failure is shown in a message box and not raised, so File_SaveData goes on
            ' to File_to_Zip.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


End Module
