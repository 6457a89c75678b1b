Imports Microsoft.Win32

''' <summary>
''' Wraps HKEY_CURRENT_USER access in four helpers that catch every exception. The setters create
''' the subkey if needed and return True or False. The getters open the key read-only and fall back
''' to an empty string or zero. Each call opens and closes its own key, so calls share no state and
''' can come in any order.
''' </summary>
Module basOpeReg

    ''' <summary>
    ''' Writes under HKEY_CURRENT_USER and creates the subkey if it is missing. Returns True on
    ''' success and False on any exception.
    ''' </summary>
    Public Function SetRegValue(ByVal strSubKey As String, ByVal strName As String, ByVal strValue As String)
        Try
            'キーを開く
            'サブキーが存在しない場合は新規作成される
            Dim regkey As RegistryKey = _
                Registry.CurrentUser.CreateSubKey(strSubKey)

            '値を書き込む
            regkey.SetValue(strName, strValue)

            'キーを閉じる
            regkey.Close()
            SetRegValue = True
        Catch ex As Exception
            SetRegValue = False
        End Try
    End Function

    ''' <summary>
    ''' Stores the Integer as a DWORD, which GetRegWORD reads back unchanged.
    ''' </summary>
    Public Function SetRegWORD(ByVal strSubKey As String, ByVal strName As String, ByVal srcData As Integer)
        Try
            '開く
            'サブキーが存在しない場合は新規作成される
            Dim regkey As RegistryKey = _
                Registry.CurrentUser.CreateSubKey(strSubKey)

            '値を書き込む
            regkey.SetValue(strName, srcData, RegistryValueKind.DWord)

            '閉じる
            regkey.Close()
            SetRegWORD = True
        Catch ex As Exception
            SetRegWORD = False
        End Try
    End Function


    ''' <summary>
    ''' A missing subkey makes OpenSubKey return Nothing and GetValue throw, giving an empty string;
    ''' a missing value under an existing key returns Nothing instead.
    ''' </summary>
    Public Function GetRegValue(ByVal strSubKey As String, ByVal strName As String) As String
        Try
            'キーを開く
            Dim regkey As RegistryKey = _
                Registry.CurrentUser.OpenSubKey(strSubKey)

            '値を読み込む
            GetRegValue = CType(regkey.GetValue(strName), String)

            'キーを閉じる
            regkey.Close()
        Catch ex As Exception
            GetRegValue = ""
        End Try
    End Function

    ''' <summary>
    ''' A missing value converts to 0, and a string such as "12" converts to 12, while non-numeric
    ''' text throws and yields 0.
    ''' </summary>
    Public Function GetRegWORD(ByVal strSubKey As String, ByVal strName As String) As Integer
        Try
            'キーを開く
            Dim regkey As RegistryKey = _
                Registry.CurrentUser.OpenSubKey(strSubKey)

            '値を読み込む
            GetRegWORD = CType(regkey.GetValue(strName), Integer)

            'キーを閉じる
            regkey.Close()
        Catch ex As Exception
            GetRegWORD = 0
        End Try
    End Function

End Module
