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
        ' Mono leaves the other windows disabled when a modal form disposes itself while it is
        ' shown, as the program's dialogs do on OK and Cancel: with no modal form open, the main
        ' window is enabled again.
        Dim main As Form = frmMain
        AddHandler Application.Idle, Sub()
                                         If Not main.Enabled AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal) Then main.Enabled = True
                                     End Sub
        Application.Run(main)
    End Sub
End Module
