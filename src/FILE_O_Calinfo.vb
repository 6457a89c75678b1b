' Writes small Shift-JIS text files into WTN_PATH: a history record (a name, the trimmed
' calculation name, a six-line timestamp), the WTN_DFILE and WTN_DPATH values, the program path,
' the main form's position and size, the calculation input with the SW_HIKAE flag, and a progress
' log. Every StreamWriter here overwrites its file except the log's, which appends.
' Save_Cal_Datainf and Save_Cal_Depinf rethrow write errors to the caller, while the other
' routines swallow them. Save_HTML_EXEPATH_FILE and Save_MF_POS open bare file names, so they rely
' on their own ChDrive and ChDir to WTN_PATH.
Option Strict Off
Option Explicit On
Module FILE_O_Calinfo
    ' *********************************************************************************************
    '   歴史データ保存
    '   PARAM:FileName     I   ファイル名
    '       :Pfname        I   工事名
    '   RETURN:               なし
    ' *********************************************************************************************
    Public Sub Save_Cal_Datainf(ByVal FileName As String, ByVal Pfname As String)

        Dim wrioch As String
        Dim cnow As Date
        ' Now is read once so all six timestamp lines share one instant; reading it per field
        ' could pair minute 59 with the following hour.
        cnow = Date.Now

        '保存先のファイルパス
        Dim WTNFilePath As String = WTN_PATH & "\" & FileName
        Try
            ' This overwrites any existing file. Failures are raised to the caller, and a partly
            ' written file may remain.
            Using msg As New System.IO.StreamWriter(WTNFilePath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                wrioch = Pfname
                msg.WriteLine(wrioch)

                wrioch = Trim(WTN.jk.gname)    '計算名
                msg.WriteLine(wrioch)

                ' Under Option Strict Off each integer converts to plain decimal text, so month 3
                ' is written as "3", not "03".
                wrioch = cnow.Year          '年
                msg.WriteLine(wrioch)

                wrioch = cnow.Month         '月
                msg.WriteLine(wrioch)

                wrioch = cnow.Day           '日
                msg.WriteLine(wrioch)

                wrioch = cnow.Hour          '時
                msg.WriteLine(wrioch)

                wrioch = cnow.Minute        '分
                msg.WriteLine(wrioch)

                wrioch = cnow.Second        '秒
                msg.WriteLine(wrioch)
            End Using
        Catch ex As Exception
            ' A bare Throw passes the original exception on with its stack trace intact.
            Throw

        End Try

    End Sub

    ' *********************************************************************************************
    '   歴史データ保存
    '   PARAM:FileName     I   ファイル名
    '   RETURN:               なし
    ' *********************************************************************************************
    Public Sub Save_Cal_Depinf(ByVal FileName As String)

        Dim wrioch As String
        Dim cnow As Date
        cnow = Date.Now

        '保存先のファイルパス
        Dim WTNFilePath As String = WTN_PATH & "\" & FileName

        Try
            Using msg As New System.IO.StreamWriter(WTNFilePath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                wrioch = WTN_DFILE
                msg.WriteLine(wrioch)

                wrioch = WTN_DPATH
                msg.WriteLine(wrioch)

            End Using
        Catch ex As Exception
            Throw

        End Try

    End Sub

    ' *********************************************************************************************
    '   現在起動しているEXEのフルパスをファイルにセーブ
    '   PARAM:EXE_Path     I   EXEのフルパス
    '   RETURN:  なし
    ' *********************************************************************************************
    Public Sub Save_HTML_EXEPATH_FILE(ByVal EXE_Path As String)

        ' ChDir does not switch the current drive, so ChDrive, which uses the path's first letter,
        ' must run first for the bare name below to land in WTN_PATH.
        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        'ファイル名
        Dim FileName As String = "HTML_EXE_PATH"

        Try
            ' Any failure here is swallowed, so callers get no sign that the file was not written.
            Using msg As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'EXEのフルパス
                msg.WriteLine(EXE_Path)
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ' *********************************************************************************************
    '   MFの位置をセーブ
    '   PARAM:Form     I   フォーム
    '   RETURN:  なし
    ' *********************************************************************************************
    Public Sub Save_MF_POS(ByVal Form As Windows.Forms.Form)

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        'ファイル名
        Dim FileName As String = "MF_POS"

        Try
            Dim wrioch As String
            ' MF_POS holds four lines in fixed order (X, Y, width, height), each formatted with
            ' the same pattern and width argument, so a reader must take them in that order.
            Using msg As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                'MFの「Left」座標　####0.0
                wrioch = StrTool.ValToStr(Form.Location.X, "####0.0", 11)
                msg.WriteLine(wrioch)

                'MFの「Top」座標　####0.0
                wrioch = StrTool.ValToStr(Form.Location.Y, "####0.0", 11)
                msg.WriteLine(wrioch)

                'MFの「幅」　####0.0
                wrioch = StrTool.ValToStr(Form.Size.Width, "####0.0", 11)
                msg.WriteLine(wrioch)

                'MFの「高さ」　####0.0
                wrioch = StrTool.ValToStr(Form.Size.Height, "####0.0", 11)
                msg.WriteLine(wrioch)
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ' *********************************************************************************************
    '   計算用データ保存（計算プログラムの入力）
    '   CAL_INP.DAT は CAL_FILE.DAT と同じ形式。呼び出し側で c_case(2) を調整した後に書く。
    '   SW_HIKAE はタイ材・腹起こし材の有無（jk.sw_Tz_hs　0:有り）
    '   PARAM:  なし
    '   RETURN:  なし
    ' *********************************************************************************************
    Public Sub Put_Cal()

        Dim wrioch As String

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        ' This call sits outside the Try, so if it throws, the exception leaves Put_Cal and
        ' SW_HIKAE is not rewritten.
        Call FILE_IO_tn5.SaveFile_TN5("CAL_INP.DAT")

        '保存先のファイルパス
        Dim WTNFilePath As String = WTN_PATH & "\" & "SW_HIKAE"
        Try
            Using msg As New System.IO.StreamWriter(WTNFilePath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                wrioch = StrTool.ValToStr(WTN.jk.sw_Tz_hs, "0", 11) & "     $タイ材・腹起こし材の有無  0:有り"
                msg.WriteLine(wrioch)
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ' *********************************************************************************************
    '   計算の経過を記録（CAL_LOG.TXT に時刻と共に追記）
    '   PARAM:Moji     I   経過
    '   RETURN:  なし
    ' *********************************************************************************************
    Public Sub Chk_Save_File(ByVal Moji As String)

        Dim WTNFilePath As String = WTN_PATH & "\" & "CAL_LOG.TXT"
        Try
            ' Append mode adds to CAL_LOG.TXT, creating it when absent; the full path means this
            ' routine neither needs nor changes the current directory.
            Using msg As New System.IO.StreamWriter(WTNFilePath, True, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' HH gives 24-hour time, so 3 PM logs as 15; any failure is swallowed, so logging
                ' never interrupts the caller.
                msg.WriteLine(Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & " " & Moji)
            End Using
        Catch ex As Exception

        End Try

    End Sub

End Module
