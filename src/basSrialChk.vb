' Returns False with a message when the serial has fewer than 12 characters or, in g_NetMode 0,
' lacks both allowed prefixes.
Option Compare Text
Module basSrialChk
	Public Function funChkSrial(ByVal sno As String)
		funChkSrial = True

		If Len(sno) < 12 Then
			MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰは12桁です", MsgBoxStyle.OkOnly, "ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ")
			funChkSrial = False
		End If
		If g_NetMode = 0 Then
			If Mid(sno, 1, 5) <> "PPPPS" And Mid(sno, 1, 5) <> "WTNM5" Then
				MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ", MsgBoxStyle.OkOnly, "ｴﾗｰ")
				funChkSrial = False
			End If
		End If
	End Function

End Module
