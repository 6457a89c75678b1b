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
        Application.Run(frmMain)
    End Sub
End Module
