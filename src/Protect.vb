' Declares the constants and shared globals for license protection and the network lock: a key
' table with indexes 0 to 36, the protection switch, the serial number, and the current user's
' login details and license object. It holds values only and runs no code.
Imports AECLicense2

Module Protect

    Public Const gPassName_USB As String = "WTNS5"
    Public Const gPassName As String = "WTNM5"
    Public Const Cheng_Code As String = "PUIF8EWJD9Y36KARN2OVCH15BX7Z4SMQL0GT"       ' 変換コード

    Public key_tbl(36) As String               ' Key(0-36)
    Public Const Protect_Sw As Integer = 1                       ' 0=protect OFF, 1=protect ON
    Public Const Sdim_No As Integer = 0                     ' dimention No (1 - 5,(6 - 10))
    Public Const Scode As Integer = 4                       ' code

    Public Srial_No As String

    '< NET-LOCK
    Public SP_MODE As Object
    Public Const ModeNotNet As Boolean = False

    Public g_WebLicense As AECLicense2.Class1
    Public g_UserID As String
    Public g_UserPass As String
    Public g_UserName As String
    Public g_PDC As Long
    Public g_UserPcno As String
End Module
