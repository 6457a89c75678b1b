Module Get_Sysver

    ''' <summary>
    ''' The version text shown in the title bar and on the splash screen.
    ''' </summary>
    Public Const SYSTEM_VER As String = "1.0.0"

    ''' <summary>
    ''' The data version number: SaveFile_TN5_ writes it as the first line, and OpenFile_TN5_
    ''' refuses a file with a higher one. It lies above every number OpenFile_TN5_ branches on
    ''' (10000, 11003, 12002), so a file saved here reads back in the newest layout.
    ''' </summary>
    Public Const SYS_VER_NUM As Integer = 12003

    ''' <summary>
    ''' The system version of the file being read: OpenFile_TN4G and OpenFile_TN4K take it from
    ''' the file's first line, OpenFile_TN2 sets 10000; Read_Data1_TN4G and Read_Data2_TN4G branch
    ''' on it (above 11001, above 11004).
    ''' </summary>
    Public CHK_SYS_VER As Single

End Module
