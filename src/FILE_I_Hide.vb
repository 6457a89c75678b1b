' Loads integer settings from the fixed-layout text file T_PROGSW.DAT into sw_ variables that the
' rest of the program shares. Values sit at fixed line positions, so adding or removing a line in
' the file shifts every later value.
#Region "Imports"
#End Region

Module FILE_I_Hide

    Public Sub Read_SLIP_SW()

        ' These calls run outside the Try, so a bad WTN_PATH raises an error to the caller.
        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        '
        Dim Kikan As String

        Kikan = WTN_PATH & "\T_PROGSW.DAT"

        '

        Try
            ' If the file is missing or unreadable, the empty Catch leaves the sw_ variables
            ' unchanged.
            Using Sw As New System.IO.StreamReader(Kikan, System.Text.Encoding.GetEncoding("Shift-JIS"))

                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()

                ' This is the eighth line. Val reads only the leading number, so "1 ON" gives 1
                ' and non-numeric text gives 0.
                sw_SL = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()

                sw_NDs = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()

                sw_Mnt_SNT = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()

                sw_Hon_Kui = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()
                Sw.ReadLine()
                Sw.ReadLine()

                sw_DAlh_zs = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()

                sw_Kyit_dm = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()

                sw_halp_cl = CInt(Val(Sw.ReadLine()))

                Sw.ReadLine()

                sw_BbrH_cl = CInt(Val(Sw.ReadLine()))

                '＊  END  of  "T_PROGSW.DAT"   ****************************************************
            End Using
        Catch ex As Exception
        End Try
    End Sub

End Module
