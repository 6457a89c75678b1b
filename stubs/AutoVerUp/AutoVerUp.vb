' Stand-in for AutoVerUp.exe, the maker's updater (ヘルプ→最新バージョンの確認, frmMain.6.vb).
' The maker's update server is not part of this machine and nothing may reach outside it, so
' there is never a newer version to find: it says so and ends with exit code 0, which the program
' reads as "go on as it is" (3 would close the program for the update).
Module AutoVerUp
    Function Main() As Integer
        MsgBox("新しいバージョンはありません。", MsgBoxStyle.Information, "最新バージョンの確認")
        Return 0
    End Function
End Module
