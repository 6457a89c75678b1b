' Stand-in for the Windows shell calls the program declares: shell32 FindExecutable (Msg_List),
' shell32 ShellExecuteA and user32 GetDesktopWindow (include). Windows DLLs do not load here.
' The program that opens .html, .htm and .pdf files and web addresses on this machine is
' HelpViewer.exe in the program folder (stubs/HelpViewer, the browser and PDF viewer stand-in).
' Return codes are Windows': over 32 on success, 2 (SE_ERR_FNF) when the file is missing,
' 31 (SE_ERR_NOASSOC) when no program opens that kind of file.
Partial Module Msg_List
    Private Function FindExecutable(ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As System.Text.StringBuilder) As Integer
        Dim path As String = Shell32.FullName(lpFile, lpDirectory)
        If Not IO.File.Exists(path) Then Return 2
        Dim exe As String = Shell32.Program(IO.Path.GetExtension(path))
        If exe = "" Then Return 31
        lpResult.Clear().Append(exe)
        Return 42
    End Function
End Module

Partial Module include
    ''' <summary>There is no desktop window handle here; ShellExecute takes 0 as no owner window.</summary>
    Public Function GetDesktopWindow() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Opens the file or address with its program (every caller asks for "open"); a web address
    ''' goes to the program for .html, a file is passed to its program by its full name.
    ''' </summary>
    Public Function ShellExecute(ByVal hWnd As Int32, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Int32) As Int32
        Dim target As String = lpFile
        Dim exe As String
        If lpFile.IndexOf("://") > 0 Then
            exe = Shell32.Program(".html")
        Else
            target = Shell32.FullName(lpFile, lpDirectory)
            If Not IO.File.Exists(target) Then Return 2
            exe = Shell32.Program(IO.Path.GetExtension(target))
        End If
        If exe = "" Then Return 31
        Process.Start(New ProcessStartInfo(exe, """" & target & """") With {.UseShellExecute = False})
        Return 42
    End Function
End Module

Module Shell32
    ''' <summary>A relative name is taken from lpDirectory, or else the current directory.</summary>
    Friend Function FullName(ByVal lpFile As String, ByVal lpDirectory As String) As String
        Return IO.Path.GetFullPath(IO.Path.Combine(If(lpDirectory, CurDir()), lpFile))
    End Function

    ''' <summary>The program registered for a file kind, or "" when none is.</summary>
    Friend Function Program(ByVal extension As String) As String
        Select Case LCase(extension)
            Case ".html", ".htm", ".pdf"
                Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HelpViewer.exe")
                If IO.File.Exists(exe) Then Return exe
        End Select
        Return ""
    End Function
End Module
