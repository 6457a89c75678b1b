Module Dsp_Jyobu_Doatu

    ''' <summary>
    ''' Rebuilds check point no's list from the dno entries whose sw is &gt; 0, keeping their order.
    ''' </summary>
    Public Sub Set_Kent_Dat_Data(ByVal no As Integer, ByVal count As Integer, ByVal sw() As Integer, ByVal dno() As Integer)
        Dim i, n As Integer

        n = 0
        For i = 0 To count - 1
            If sw(i) > 0 Then
                n += 1
            End If
        Next

        ' Preserve keeps the entries of every row when the array grows. Fifty
        ' spare columns are added.
        If n > UBound(WTN.jkd.dno, 2) Then
            ReDim Preserve WTN.jkd.dno(UBound(WTN.jkd.dno, 1), n + 50)
        End If

        WTN.jkd.dcount(no) = 0

        For i = 0 To count - 1
            If sw(i) > 0 Then
                WTN.jkd.dno(no, WTN.jkd.dcount(no)) = dno(i)
                WTN.jkd.dcount(no) += 1
            End If
        Next
    End Sub
End Module
