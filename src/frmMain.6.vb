' Handles the main form's menu, help and toolbar actions, partial-coefficient (.wt) file loading
' and saving, and shutdown. Several handlers first switch the current drive and directory to
' WTN_PATH so that relative names such as AutoVerUp.exe, AutoVerUp.inf and NetKey.DAT resolve
' there. The update handler runs an external updater and can end the application, setting AUTO_SW
' so that the Closing handler skips its unsaved-data check. Closing asks SaveCheck whether to save
' or cancel, and FormClosed then stores the version-check flag and performs network-license logout
' and NetKey.DAT handling according to g_NetMode and SP_MODE.
Option Compare Text
Imports SOLLAZA.Protect
Imports SOLLAZA.Msg_List
Imports SOLLAZA.common_tools
Imports SOLLAZA.FILE_IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Private Sub MenuItem_QandA_Click(sender As Object, e As EventArgs) Handles MenuItem_QandA.Click
        Dim ans As Long
        ' Opens the FAQ page with the shell's default handler, using the desktop window as owner
        ' and show command 5.
        ans = ShellExecute(GetDesktopWindow(), "open", "https://www.vendor.example/public/k05/faq.htm", Nothing, Nothing, 5)
    End Sub

    Private Sub MenuItem_HelpV_Click(sender As Object, e As EventArgs) Handles MenuItem_HelpV.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub MenuItem_NewVer_Click(sender As Object, e As EventArgs) Handles MenuItem_NewVer.Click
        ' Toggles the version-check flag; FormClosed writes its value to the settings store with
        ' SaveSetting, so the choice persists across runs.
        If g_VerCheckFlag Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If
        'メニュー・チェックの更新
        MenuItem_NewVer.Checked = g_VerCheckFlag
    End Sub

    '------------------------------------------------------------------------------
    '   更新チェック
    '------------------------------------------------------------------------------
    Private Sub MenuItem_Update_Click(sender As Object, e As EventArgs) Handles MenuItem_Update.Click
        '### 079 追加 S ###
        'Windows8対応(ファイルパスの付加)
        Call ChDrive(WTN_PATH)
        Call ChDir(WTN_PATH)
        '### 079 追加 E ###
        If (SP_MODE <> -1) Then
            ' The result of SaveCheck is tested as a condition; when it evaluates true, the update
            ' is abandoned before the updater is started. When SP_MODE is -1 the check is skipped
            ' entirely.
            If SaveCheck(OpenFileDialog1.FileName, WTN_New_F) Then
                Exit Sub
            End If
        End If
        '-------------------------------------------------------------
        '   自動更新処理
        '-------------------------------------------------------------
        Dim p As Process = Process.Start("AutoVerUp.exe")
        ' The form is disabled while the updater runs. The loop polls every 10 ms and pumps
        ' messages, so the window still repaints but accepts no input until the process ends.
        Enabled = False
        Do Until p.HasExited
            System.Threading.Thread.Sleep(10)
            Application.DoEvents()
        Loop
        Enabled = True

        ' Exit codes 0 and 259 are handled the same way: the process object is released and the
        ' form keeps running.
        If (p.ExitCode = 0) Then
            p.Close() : p.Dispose() : Exit Sub
        End If
        If (p.ExitCode = 259) Then
            p.Close() : p.Dispose() : Exit Sub
        End If
        If (p.ExitCode = 3) Then
            ' On exit code 3, AUTO_SW is set before Application.Exit so that frmMain_FormClosing
            ' returns at once without calling SaveCheck; End then terminates the program.
            p.Close() : p.Dispose() : AUTO_SW = True : Call Application.Exit() : End
        End If
        p.Close() : p.Dispose()
    End Sub

    '------------
    '  HP ｱｸｾｽ
    '------------
    Private Sub MenuItem_User_Page_Click(sender As Object, e As EventArgs) Handles MenuItem_User_Page.Click
        '### 079 追加 S ###
        'Windows8対応(ファイルパスの付加)
        Call ChDrive(WTN_PATH)
        Call ChDir(WTN_PATH)
        '### 079 追加 E ###

        Dim hp_url As String
        Dim strID As String
        Dim strPass As String
        Dim param As String

        ' Credentials come from the globals g_UserID and g_UserPass and are URL-encoded, so
        ' characters such as & or = cannot break the query string.
        strID = g_UserID
        strPass = g_UserPass

        'ＵＲＬ設定------------------------------------------------------------------
        '//////////////////////////////////////////////////////////////
        '//
        '//  　自動ログインのパスワードを渡しているため、postの動作ができない
        '//  ようにする必要がある
        '//
        '// URL Change at 2018.10.19
        param = "?imp_Login_ID=" & Net.WebUtility.UrlEncode(strID) & "&imp_PassWord=" & Net.WebUtility.UrlEncode(strPass) & "&auto"
        '----------------------------------------------------------------------------

        If (strID = "") Or (strPass = "") Then param = ""
        ' If either the ID or the password is empty, param was cleared above, so the plain login
        ' page is opened without the auto-login query.
        hp_url = "https://license.vendor.example/user/login.jsp" & param
        '// end

        '　　コ　マ　ン　ド　処　理
        Dim ans As Long
        ans = ShellExecute(GetDesktopWindow(), "open", hp_url, Nothing, Nothing, 5)
    End Sub

    '------------------------------------------------------------------------------
    '   更新履歴
    '------------------------------------------------------------------------------
    Private Sub MenuItem_RevRec_Click(sender As Object, e As EventArgs) Handles MenuItem_RevRec.Click
        Dim hp_url As String
        '### 079 追加 S ###
        'Windows8対応(ファイルパスの付加)
        Call ChDrive(WTN_PATH)
        Call ChDir(WTN_PATH)
        '### 079 追加 E ###

        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)                                   '#1.30.02A#
        ' Each LineInput reads the next line and overwrites hp_url, so only the seventh line of
        ' AutoVerUp.inf is kept as the URL. The file needs at least seven lines, and file number 1
        ' must not already be open.
        hp_url = LineInput(1)                                                          '#1.30.02A#
        hp_url = LineInput(1)                                                          '#1.30.02A#
        hp_url = LineInput(1)                                                          '#1.30.02A#
        hp_url = LineInput(1)                                                          '#1.30.02A#
        hp_url = LineInput(1)                                                          '#1.30.02A#
        hp_url = LineInput(1)                                                          '#1.30.02A#
        hp_url = LineInput(1)                                                          '#1.30.02A#
        FileClose(1)                                                                   '#1.30.02A#
        Call ShellExecute(GetDesktopWindow(), "open", hp_url, Nothing, Nothing, 5)    '#1.30.02A#
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim flg As Boolean
        Dim lngLimit As Long

        Try
            ' Stores the flag toggled by MenuItem_NewVer_Click as its string form, for example
            ' "True".
            SaveSetting("sollaza", "Settings", "VerCheckFlag", CStr(g_VerCheckFlag))

            Dim infomation As String
            infomation = ""
            '### 079 追加 S ###
            'Windows8対応(ファイルパスの付加)
            Call ChDrive(WTN_PATH)
            ' Changing the directory here makes the NetKey.DAT checks and deletions below act on
            ' the file in WTN_PATH.
            Call ChDir(WTN_PATH)
            '### 079 追加 E ###

            If g_NetMode = 1 Then
                ' In mode 1, SP_MODE is replaced by the result of funLogout. The NetKey.DAT check
                ' further down then deletes the key file for this mode.
                SP_MODE = funLogout()
            ElseIf (g_NetMode = 2 Or g_NetMode = 99) AndAlso SP_MODE > 0 Then
                ' Modes 2 and 99 are handled only when SP_MODE is positive. Mode 2 performs the
                ' web logout, lock and hms sequence, and mode 99 takes the Else branch.
                If g_NetMode = 2 Then
                    ' ### 072 追加 S ###
                    ' ネットワーク対応の為、ログアウト処理を実行(通常時)
                    ' else で実行(実行してきた処理は、enterプログラムと同じ為、除去)
                    '====================================================
                    SP_MODE = g_WebLicense.logout _
                                            (205,
                                             "WTNM5",
                                             Srial_No,
                                             g_UserID,
                                             g_UserPass,
                                             g_UserName)
                    ' SP_MODE now holds the logout result, not the value it had before closing,
                    ' and the Else branch below tests that new value.
                    If g_WebLicense.lock(205,
                        "WTNM5",
                        Srial_No,
                        g_UserID,
                        g_UserPass,
                        g_UserName) = True Then
                        flg = g_WebLicense.hms(205,
                            "WTNM5",
                            Srial_No,
                            g_UserID,
                            g_UserPass,
                            g_UserName, lngLimit, infomation, g_ModeFlag)
                        ' When hms succeeds and reports a limit below 600, NetKey_Create is called
                        ' with "0"; otherwise no key file is created here.
                        If flg = True And lngLimit < 600 Then
                            NetKey_Create("0")
                        End If
                    Else
                        ' When the lock call fails and the logout returned 1, any existing
                        ' NetKey.DAT is deleted. Dir returns an empty string when the file is
                        ' absent.
                        If SP_MODE = 1 And Dir("NetKey.DAT", vbNormal) <> "" Then
                            Kill("NetKey.DAT")
                        End If

                    End If
                Else
                    ' In mode 99, flg has not been assigned in this method and is still False when
                    ' it is passed to NetKey_Limit.
                    NetKey_Create(NetKey_Limit(flg))
                End If

            End If
            ' Modes 0 and 1 never keep a key file: NetKey.DAT is removed whenever it exists. Any
            ' exception in this method is caught and ignored, so closing always completes.
            If g_NetMode = 0 And Dir("NetKey.DAT", vbNormal) <> "" Then
                Kill("NetKey.DAT")
            End If
            If g_NetMode = 1 And Dir("NetKey.DAT", vbNormal) <> "" Then
                Kill("NetKey.DAT")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Closing proceeds without a save prompt after an automatic update exit (AUTO_SW) or
            ' when SP_MODE is -1.
            If AUTO_SW = True Then Exit Sub
            If SP_MODE = -1 Then Exit Sub
            '### 079 追加 S ###
            'Windows8対応(ファイルパスの付加)
            Call ChDrive(WTN_PATH)
            Call ChDir(WTN_PATH)
            '### 079 追加 E ###

            'End Form処理
            '------------------------
            '変更チェック(自動終了用)
            '------------------------
            Call ChkWtnData()
            Dim selnd As Integer
            selnd = SaveCheck(OpenFileDialog1.FileName, WTN_New_F)
            ' A positive result lets the close continue at once, and a negative result cancels it.
            ' Zero falls through, and the close also continues.
            If selnd > 0 Then
                Exit Sub
            ElseIf selnd < 0 Then
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles _
    Bt_Help000.Click, Bt_Help001.Click, Bt_Help002.Click, Bt_Help003.Click
        Dim strNum As Integer
        Dim strSub As Integer
        Dim bt As Button = sender
        ' Characters 8 and 9 of the button name give the topic number and character 10 gives the
        ' sub-number. For example, "Bt_Help003" yields strNum = Val("00") = 0 and strSub =
        ' Val("3") = 3, which select the argument passed to HlpEXE.
        strNum = Val(Mid(bt.Name, 8, 2))
        strSub = Val(Mid(bt.Name, 10, 1))

        Process.Start(HlpEXE, HlpNm(strNum, strSub))


    End Sub

    '------------------
    '  BKSファイル読み
    '------------------
    Private Sub Btn_gm0000_Click(sender As Object, e As EventArgs) _
        Handles Btn_gm0000.Click
        Dim filename As String

        filename = ""
        ' The dialog starts in WTN_BPATH, which GetFilePath updates after each load or save, so
        ' the next dialog reopens in the last folder used.
        With OpenFileDialog1
            .AddExtension = True            '拡張子が省略されたとき、自動的に拡張子を補足
            .FileName = ""                  'default
            .Filter = "部分係数(*.wt)|*.wt"
            .InitialDirectory = WTN_BPATH   'default
            .DefaultExt = ".wt"
        End With

        ' Cancelling leaves WTN.BKS and the dialog values unchanged.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            filename = OpenFileDialog1.FileName
        Else
            filename = ""
            Exit Sub
        End If

        'パスの構造体へのセット
        Call GetFilePath(filename, WTN_BPATH, WTN_BTTLE)

        ' The file is read before SetBKSData is called with WTN.BKS, so the dialog shows the
        ' values just loaded.
        Call Open_BKS_File(filename)                                         'ＢＫＳファイルオープン
        Call SetBKSData(WTN.BKS)                                             '部分係数をダイアログ画面に表示
    End Sub

    '------------------
    '  BKSファイル書き
    '------------------
    Private Sub Btn_gm0001_Click(sender As Object, e As EventArgs) Handles Btn_gm0001.Click

        Dim filename As String
        Dim ans As Integer

        filename = ""

        ' GetBKSData is called before the dialog loop, so it runs even if the user then cancels
        ' the save.
        Call GetBKSData(WTN.BKS)
        ' ans starts at 0, and the dialog repeats while it remains 0. Answering No to the
        ' overwrite prompt sets ans back to 0 and shows the dialog again, while Cancel or an empty
        ' name leaves the method without saving.
        Do While ans = 0
            With SaveFileDialog1
                .AddExtension = True            '拡張子が省略されたとき、自動的に拡張子を補足
                .FileName = ""                  'default
                .Filter = "部分係数(*.wt)|*.wt"
                .InitialDirectory = WTN_BPATH   'default
                .DefaultExt = ".wt"
                .OverwritePrompt = False
            End With

            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                filename = SaveFileDialog1.FileName
            Else
                filename = ""
            End If
            If filename <> "" Then
                ' OverwritePrompt is off, so this Dir test provides the replace confirmation
                ' itself. The message shows the name with its last four characters removed.
                If Dir(filename, vbNormal) <> "" Then
                    ans = AS_MSG_BOX.AS_MSG("既存の［" & Strings.Left(filename, Len(filename) - 4) & "］に上書きしますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "CHECK", Nothing)
                    If ans = MsgBoxResult.Yes Then
                        ans = 1
                    ElseIf ans = MsgBoxResult.No Then
                        filename = Strings.Left(filename, Len(filename) - 4)
                        ans = 0
                    Else
                        Exit Sub
                    End If
                Else
                    ans = 1
                End If
            Else
                Exit Sub
            End If
        Loop

        'パスの構造体へのセット
        Call GetFilePath(filename, WTN_BPATH, WTN_BTTLE)

        ' The file is written only after ans has become 1, either because the file was new or
        ' because overwriting was confirmed.
        Call Save_BKS_File(filename)                                         'ＢＫＳファイルの書き込み
    End Sub

    '------------------
    '  終了
    '------------------
    Private Sub MenuItem_End_Click(sender As Object, e As EventArgs) Handles MenuItem_End.Click
        Call Me.Close()
    End Sub
    Private Sub Rbt_gm0404_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Txt_gm0008_TextChanged(sender As Object, e As EventArgs) Handles Txt_gm0008.TextChanged
    End Sub

    Private Sub Tool_Bt00_Click(sender As Object, e As EventArgs) Handles Tool_Bt00.Click

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposes the designer's component container when it exists; the Finally block makes
            ' sure the base form is still disposed if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
