Module Start
    ''' <summary>
    ''' The program's start: the program folder holds the data files, the work files and the
    ''' engine programs; WORK\ under it is the work folder that DeleteFolder empties.
    ''' </summary>
    Public Sub Main()
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
        WTN_PATH = My.Application.Info.DirectoryPath
        WTN_CPATH = WTN_PATH & "\WORK\"
        IO.Directory.CreateDirectory(WTN_CPATH)
        ChDir(WTN_PATH)
        ' The version check stored at the last close (frmMain_FormClosed) runs before the main
        ' window opens, as 最新バージョンの確認 does; exit code 3 ends the program for the update.
        g_VerCheckFlag = CBool(GetSetting("sollaza", "Settings", "VerCheckFlag", "False"))
        If g_VerCheckFlag Then
            Dim p As Process = Process.Start("AutoVerUp.exe")
            p.WaitForExit()
            If p.ExitCode = 3 Then Exit Sub
        End If
        Application.Run(frmMain)
    End Sub
End Module
