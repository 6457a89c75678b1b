' Stand-in for Microsoft.VisualBasic.FileSystem.ChDrive: Mono's VB runtime throws for any path
' without a drive letter. Where the file system has drives this hands on to the runtime; where it
' has none there is no drive to change.
Module VbRuntime
    Public Sub ChDrive(ByVal Drive As String)
        If IO.Path.VolumeSeparatorChar = ":"c Then FileSystem.ChDrive(Drive)
    End Sub
End Module
