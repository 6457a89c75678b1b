' Exposes one shared Integer that any code in the project can read or set.
Partial Module FILE_IO_tn5

    ''' <summary>
    ''' Starts at 0 and keeps its value for the program's lifetime.
    ''' </summary>
    Public NEW_VER_FLG As Integer

End Module
