' Loads an input data file in Shift-JIS into the global WTN structures. OpenFile_TN2 checks that
' the file exists and then lets OpenFile_TN2_ read a tag and the project name. OpenFile_TN2_ then
' hands the rest of the stream to Read_Data1_TN4G and Read_Data2_TN4G in that order and finally
' applies defaults and overrides.
Option Compare Text
Option Strict Off
Option Explicit On


Module FILE_I_tn2

    ''' <summary>
    ''' Returns -1 when the file is missing, 1 when opening or reading throws, and 0 on success; a
    ''' file that disappears between the check and the open ends in the 1 path.
    ''' </summary>
    Public Function OpenFile_TN2(ByVal fname As String)

        '---------------------------------------------------
        '修正　入力データファイルの移動対応のため
        '                  11'02.28. START

        'ファイルのチェック
        If System.IO.File.Exists(fname) = False Then
            AS_MSG_BOX.AS_MSG(fname & "を開けません。移動または削除されている可能性があります",
               MsgBoxStyle.Critical + MsgBoxStyle.OKOnly,
               "読み込みエラー", Nothing)
            Return -1
        End If
        '                  11'02.28. END
        '---------------------------------------------------

        Try
            Using Sr As New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))
                OpenFile_TN2_(Sr, WTN.jk, WTN.kui, WTN.zdb, WTN.cl)
            End Using

        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    Public Sub OpenFile_TN2_(ByVal Sr As System.IO.StreamReader _
                            , ByRef jk As Kihon_Joken _
                            , ByRef kui As Kui_Joken _
                            , ByRef zdb As Denkbou_Joken _
                            , ByRef cl As Cal_Joken)

        Try

            Dim n As Integer

            Dim stc As String

            stc = Sr.ReadLine

            '追加（'97.1.31）
            Dim sin() As String
            ' Quotes are stripped before splitting on commas, so a first line such as "<10>","3"
            ' becomes the fields <10> and 3, giving Ver_Sw 10 and n 3. An empty file makes stc
            ' Nothing, and this line throws.
            sin = stc.Replace("""", "").Split(",")

            Dim gname As String
            gname = Trim(sin(0))

            'バージョンコードver5b対応
            Select Case Trim(gname)
                ' The codes do not follow tag order: <2.00> maps to 1, <1.01> to 2 and <2.01> to
                ' 3. An unrecognised first field gives 0 and is taken as the project name itself.
                Case "<10>"
                    Ver_Sw = 10
                Case "<9>"
                    Ver_Sw = 9
                Case "<8>"
                    Ver_Sw = 8
                Case "<7>"
                    Ver_Sw = 7
                Case "<6>"
                    Ver_Sw = 6
                Case "<5>"
                    Ver_Sw = 5
                Case "<4>"
                    Ver_Sw = 4
                Case "<2.00>"
                    Ver_Sw = 1
                Case "<1.01>"
                    Ver_Sw = 2
                Case "<2.01>"
                    Ver_Sw = 3
                Case Else
                    Ver_Sw = 0
            End Select

            If Ver_Sw = 0 Then
                jk.gname = gname
            ElseIf Ver_Sw = 2 Then
                'バージョン1.01のファイルにはバージョンコードが存在するため
                jk.gname = Trim(Sr.ReadLine.Replace("""", ""))
            Else
                ' Tagged files other than <1.01> must have a second field on the first line, or
                ' sin(1) throws.
                n = CInt(Val(sin(1)))
                jk.gname = Trim(Sr.ReadLine.Replace("""", ""))
            End If

            Get_Sysver.CHK_SYS_VER = 10000.0F

            ' These switches are set before the Read_Data calls, so values read from the file can
            ' replace them, while the zdb fields below are set after reading and override the
            ' file. Both hold only because OpenFile_TN2 passes the WTN fields themselves, which
            ' the Read_Data calls also use.
            jk.sw_Tz_hs = 0 'バグ対策 '02.2.14
            kui.sw_frm_bz = 2
            kui.sw_bet_bz = 2
            kui.sw_ork_bz = 2
            kui.sw_sij_bz = 2
            kui.sw_ks_cal = 1

            '1-1 計算条件
            FILE_I_tn4g.Read_Data1_TN4G(Sr, WTN.jk, WTN.cl, WTN.eg, WTN.SFE, WTN.zy, WTN.ny _
                            , WTN.zfs, WTN.zky, WTN.tai _
                            , WTN.kui, WTN.ky, WTN.KFS, WTN.sji _
                            , WTN.kkd, WTN.hkd, WTN.nkd, WTN.kzh _
                            , WTN.sds, WTN.jds, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd _
                            , WTN.ad, WTN.tfs, WTN.rfs, WTN.tob)

            '1-2 杭と矢板定数の入力

            FILE_I_tn4g.Read_Data2_TN4G(Sr, WTN.jk, WTN.cl, WTN.SFE, WTN.ky, WTN.Hrs, WTN.kzh, WTN.tob, WTN.gjd, WTN.Tzi _
                                        , WTN.kui, WTN.sji, WTN.sds, WTN.tds)

            '初期化     02.1.31 BUG対策
            zdb.eb_year = 0
            zdb.ebsw = 1
            zdb.ebp = 0

            Sr.Close()

            ' With calsw 3 these two settings replace whatever was read, since they are applied
            ' after the file is closed.
            If cl.yt.calsw = 3 Then  'v11 安定計算はタイ材の腐食代を行わない　'24.04.11  
                cl.yt.carea = 2              'タイ材の腐食量０
                kui.tos_sw = 1               'タイ材の開口は、常に１(開口となる)
            End If

            g_ActiveKIndex = 0

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Module
