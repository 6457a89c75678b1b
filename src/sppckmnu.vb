' Runs the protection check for the detected mode, stores the outcome in SP_MODE, and then enables
' or disables the save, print and recent-file commands of frmMain from it. The overload taking an
' owner form is the full login path and also shows an expiry message; the parameterless one
' re-checks the mode already held in g_NetMode. Both end with Sp_Pro_Menu_Check, which treats only
' SP_MODE -1 as evaluation mode.
Option Compare Text

Imports System.Windows.Forms

Module sppckmnu
    Public Sub Sp_Pro_Menu_Check()
        Dim Swk As Boolean

        ' Any value other than -1, including zero and other negatives, enables the commands.
        If Protect.SP_MODE = -1 Then
            Swk = False
        Else
            Swk = True
        End If

        If Protect.SP_MODE = -1 Then
            '評価モード
            MsgBox("本システムは、評価版モードで動作します。" & vbCrLf &
                        "モードを変更するには、『ヘルプ』－『バージョン情報』－『ユーザー登録』で設定を行ってください。", MsgBoxStyle.Information, "評価版")
        End If

        frmMain.F_ToolStripMenuItem03.Enabled = Swk    '印刷設定
        frmMain.ToolStripButton3.Enabled = Swk    '印刷
        frmMain.ToolStripButton4.Enabled = Swk    'プレビュー
        frmMain.ToolStripButton5.Enabled = Swk    '用紙設定
        frmMain.MenuItem_Save.Enabled = Swk    '保存
        frmMain.MenuItem_SaveAs.Enabled = Swk    '名前を付けて保存
        frmMain.MenuItem_Print.Enabled = Swk    '印刷

        frmMain.MenuItem_RecentFile00.Enabled = Swk   '最近使ったファイル00
        frmMain.MenuItem_RecentFile01.Enabled = Swk   '最近使ったファイル01
        frmMain.MenuItem_RecentFile02.Enabled = Swk   '最近使ったファイル02
        frmMain.MenuItem_RecentFile03.Enabled = Swk   '最近使ったファイル03
        frmMain.MenuItem_RecentFile04.Enabled = Swk   '最近使ったファイル04
    End Sub

    Public Sub Chk_Protect_Attest(wOwner As Form)
        HaspChk.GetNetMode()

        '開発用ダミーキーセット 2019/11/14
        If g_NetMode = 99 Then
            g_NetMode = 2
        End If

        Select Case g_NetMode
            Case 0
                '従来ドングル
                Sp_Pro_Env()
            Case 1
                'HASPドングル
                SP_MODE = funLogin()
            Case 2
                'ネットワーク認証
                SP_MODE = g_WebLicense.login1(205, "WTNM5", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                ' The date, lock and NetKey_Avoid steps run only after a positive login result.
                If SP_MODE > 0 Then
                    Call g_WebLicense.ymd(205, "WTNM5", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)

                    If g_WebLicense.lock(205, "WTNM5", Srial_No, g_UserID, g_UserPass, g_UserName) Then

                        g_Avoid = NetKey_Avoid()

                        If g_Avoid = True Then
                            g_WebLicense.Avoid(205, "WTNM5", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If

                    End If

                End If
                'ネットワークキー認証
                If SP_MODE = -99 Then
                    ' A login result of -99 switches to network key authentication through
                    ' NetKey_On.
                    SP_MODE = NetKey_On()
                End If
            Case Else
                SP_MODE = -1
        End Select
        Call Expiry_Msg(wOwner)

        Call Sp_Pro_Menu_Check()

    End Sub

    Public Sub Chk_Protect_Attest()
        Select Case g_NetMode
            Case 0
                '従来ドングル
                Sp_Pro_Env()
            Case 1
                'HASPドングル
                SP_MODE = funLogout()
                ' The logout result is overwritten by the login that follows.
                SP_MODE = funLogin()
            Case 2
                'ネットワーク認証
                SP_MODE = g_WebLicense.LCheck(205, "WTNM5", Srial_No, g_UserID, g_UserPass, g_UserName)
            Case 99
                'ネットワークキー認証
                SP_MODE = NetKey_LCheck()
            Case Else
                SP_MODE = -1
        End Select

        Call Sp_Pro_Menu_Check()

    End Sub
End Module
