''' <summary>
''' Multiplies alp(0), alp(1) and alp(2). When mrsw is 0 the product goes through marume with 2;
''' otherwise it is doubled, passed through marume with 1, then halved.
''' </summary>
Module Cal_sekkeisnd
    Public Function cal_snd(ByVal alp() As Double, ByVal mrsw As Integer) As Double
        If (mrsw = 0) Then
            cal_snd = Cal_Tool.marume(alp(0) * alp(1) * alp(2), 2)
        Else
            cal_snd = Cal_Tool.marume(alp(0) * alp(1) * alp(2) * 2, 1) / 2
        End If

    End Function
End Module
