' Stand-in for the maker's web licence client AECLicense2 (Class1), which is not part of this
' source. There is no licence server here, and a stand-in never grants a licence: every login,
' check, lock and logout is refused (-1 / False) whatever the key, user, date or setting, and the
' maker's protected strings are neither written nor read (both conversions give "", which the
' callers treat as no key). Get_Nic reads this machine's network adapters.
Namespace Global.AECLicense2
    Public Class Class1
        Public Function login1(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByVal PcNo As String, ByVal LoginMode As Integer) As Integer
            Return -1
        End Function

        Public Function LCheck(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        Public Function logout(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        ' No licence, so no dates: LMDate, TDDate and ModeFlag are left as they are.
        Public Sub ymd(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByRef LMDate As String, ByRef TDDate As String, ByRef ModeFlag As Integer)
        End Sub

        Public Function lock(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Boolean
            Return False
        End Function

        ' Nothing is bypassed.
        Public Sub Avoid(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String)
        End Sub

        ' No licence, so no time left: Limit, Information and ModeFlag are left as they are.
        Public Function hms(ByVal ProgramNo As Integer, ByVal PassName As String, ByVal SerialNo As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByRef Limit As Long, ByRef Information As String, ByRef ModeFlag As Integer) As Boolean
            Return False
        End Function

        ' MACs gets the physical addresses of the adapters joined by ":" (MAC gets the first);
        ' the result is their count, or -1 when there is none.
        Public Function Get_Nic(ByRef MAC As String, ByRef MACs As String) As Integer
            Dim list As New List(Of String)
            For Each nic In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                Dim adr As String = nic.GetPhysicalAddress().ToString()
                If nic.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback AndAlso adr <> "" Then list.Add(adr)
            Next
            If list.Count = 0 Then Return -1
            MAC = list(0)
            MACs = String.Join(":", list)
            Return list.Count
        End Function

        Public Function ProtectedString(ByVal Text As String) As String
            Return ""
        End Function

        Public Function UnProtectedString(ByVal Text As String) As String
            Return ""
        End Function
    End Class
End Namespace
