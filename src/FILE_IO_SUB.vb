''' <summary>
''' Deletes every file directly inside the folder, leaving subfolders; returns True only when
''' listing and all deletions succeed, keeping earlier deletions on failure.
''' </summary>
Module FILE_IO_SUB
    Public Function DeleteFolder(ByVal astrDesFolderName As String) As Boolean
        Dim bRet As Boolean = False
        Dim FileName As String
        Try

            For Each FileName In System.IO.Directory.GetFiles(astrDesFolderName)
                System.IO.File.Delete(FileName)
            Next

            bRet = True

        Catch ex As Exception

        End Try
        DeleteFolder = bRet
    End Function

End Module
