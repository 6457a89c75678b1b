' Reads the AECPRO.KEY file in the working directory to derive a serial number and a network mode,
' and opens and closes a HASP session with fixed constants. GetNetMode and funLogin both rebuild
' key_tbl and map the first 12 key characters through it into the shared Srial_No. funLogin calls
' HaspLogIn only after funChkSrial accepts that number. funLogout passes SP_MODE, which GetNetMode
' sets.
Option Compare Text
Imports System.IO

Module HaspChk

    Public Const ProgramNum As Long = 205
    Public Const ProgramNum_old As Long = 205

    Const pass1 As Long = 4497
    Const pass2 As Long = 2795
    Const SeedCode As Long = 16220
    Const RetValue1 As Long = 33517
    Const RetValue2 As Long = 47607
    Const RetValue3 As Long = 51736
    Const RetValue4 As Long = 4100

    Public g_NetMode As Integer
    Public g_VerUpValue As Integer

    Public Sub GetNetMode()
        Dim ckey As String
        Dim IpText As String

        Dim FILE_NAME As String
        Dim key(12) As String
        Dim ss(12) As String

        g_NetMode = -1

        ' Select Case 1 always takes Case 1, so SP_MODE is -1 after every call.
        Select Case 1
            Case 0
                SP_MODE = 1
            Case 1
                SP_MODE = -1
        End Select

        If My.Computer.FileSystem.FileExists("AECPRO.KEY") = True Then

            Dim sr As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("AECPRO.KEY", System.Text.Encoding.GetEncoding("shift_jis"))

            ckey = sr.ReadLine
            FILE_NAME = ckey
            IpText = sr.ReadLine

            ' Turns the second line into a number string through Val, with an empty line becoming
            ' "0"; the file is then rewritten with both lines in Shift-JIS.
            If IpText = vbNullString Then
                IpText = CStr(0)
            Else
                IpText = CStr(Val(IpText))
            End If

            sr.Close()

            Dim sw As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("AECPRO.KEY", False, System.Text.Encoding.GetEncoding("shift_jis"))

            sw.WriteLine(ckey)
            sw.WriteLine(IpText)
            sw.Close()


            ' g_NetMode keeps -1 when the key file is absent.
            g_NetMode = CInt(Str(IpText))

            'g_NetMode=0ならPCにキーがある

            Dim i As Integer

            For i = 0 To 35
                key_tbl(i) = Mid("PUIF8EWJD9Y36KARN2OVCH15BX7Z4SMQL0GT", i + 1, 1)
            Next i

            For i = 0 To 11
                key(i) = ""
            Next i

            Srial_No = ""

            For i = 0 To 11
                key(i) = Mid(FILE_NAME, i + 1, 1)
            Next i

            ' Each digit 0-9 maps to key_tbl(0..9) and each upper-case letter A-Z to
            ' key_tbl(10..35); any other character leaves ss(i) as Nothing, which adds nothing to
            ' Srial_No.
            If FILE_NAME <> "" Then
                For i = 0 To 11
                    If Asc(key(i)) >= 48 And Asc(key(i)) <= 57 Then
                        ss(i) = key_tbl(Asc(key(i)) - 48)
                    End If

                    If Asc(key(i)) >= 65 And Asc(key(i)) <= 90 Then
                        ss(i) = key_tbl(Asc(key(i)) - 55)
                    End If

                    If i = 0 Then
                        Srial_No = ss(i)
                    Else
                        Srial_No = Srial_No & ss(i)
                    End If

                Next i
            End If

        End If

    End Sub

    Function funLogin() As Integer

        ''セッションを確立する処理
        ''   戻り値　1:OK　other:NG

        Dim key(12) As String
        Dim ss(12) As String
        Dim i As Integer
        Dim FILE_NAME As String


        For i = 0 To 35
            key_tbl(i) = Mid("PUIF8EWJD9Y36KARN2OVCH15BX7Z4SMQL0GT", i + 1, 1)
        Next i


        ' ret is fixed at 1, so funLogin starts as -1 and every Exit Function below returns -1.
        Dim ret As Integer = 1

        If ret = 0 Then
            funLogin = 1
        Else
            funLogin = -1
        End If


        For i = 0 To 11
            key(i) = ""
        Next i

        Srial_No = ""

        FILE_NAME = Dir("AECPRO.KEY", FileAttribute.Normal)

        If Len(FILE_NAME) Then

            Using sr As New System.IO.StreamReader("AECPRO.KEY")

                For i = 0 To 11

                    ' Reads the first 12 characters one by one regardless of line breaks, whereas
                    ' GetNetMode takes the whole first line.
                    key(i) = Convert.ToChar(sr.Read)

                Next i

                sr.Close()

            End Using

            For i = 0 To 11

                If Asc(key(i)) >= 48 And Asc(key(i)) <= 57 Then
                    ss(i) = key_tbl(Asc(key(i)) - 48)
                End If

                If Asc(key(i)) >= 65 And Asc(key(i)) <= 90 Then
                    ss(i) = key_tbl(Asc(key(i)) - 55)
                End If

                If i = 0 Then
                    Srial_No = ss(i)
                Else
                    Srial_No = Srial_No & ss(i)
                End If

            Next i

            If basSrialChk.funChkSrial(Srial_No) = False Then
                Exit Function
            End If


        Else
            Exit Function
        End If


        ' Reached only when the key file exists and funChkSrial accepts Srial_No; the HaspLogIn
        ' result becomes the return value.
        funLogin = HaspLogIn(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4)

    End Function

    Function funLogout()

        'セッションを終了する処理
        '   戻り値　1:OK　other:NG

        Dim ret As Integer = 1

        If ret = 0 Then
            funLogout = 1
        Else
            funLogout = -1
        End If


        ' Return replaces the -1 set above, so the result is whatever HaspLogOut gives.
        Return HaspLogOut(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4, SP_MODE)


    End Function

End Module
