Module SpProEnv
    ''' <summary>
    ''' The old dongle check (licence mode 0). The dongle is a device read through its maker's
    ''' driver; neither is on this machine, so no dongle is found and SP_MODE is -1 (evaluation
    ''' mode).
    ''' </summary>
    Public Sub Sp_Pro_Env()
        SP_MODE = -1
    End Sub
End Module
