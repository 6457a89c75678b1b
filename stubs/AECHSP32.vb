' Stand-in for AECHSP32.DLL, the maker's library for the HASP dongle (licence mode 1), in place of
' its two declarations in HaspChk.vb. The dongle is a device that is not attached here, so both
' calls answer as for a missing dongle: -1 (NG; 1 would be OK).
Module AECHSP32
    Public Function HaspLogIn(ByVal SeedCode As Integer, ByVal ProgramNum As Integer, ByVal pass1 As Integer, ByVal pass2 As Integer, ByVal RetValue1 As Integer, ByVal RetValue2 As Integer, ByVal RetValue3 As Integer, ByVal RetValue4 As Integer) As Integer
        Return -1
    End Function

    Public Function HaspLogOut(ByVal SeedCode As Integer, ByVal ProgramNum As Integer, ByVal pass1 As Integer, ByVal pass2 As Integer, ByVal RetValue1 As Integer, ByVal RetValue2 As Integer, ByVal RetValue3 As Integer, ByVal RetValue4 As Integer, ByVal LoginMode As Integer) As Integer
        Return -1
    End Function
End Module
