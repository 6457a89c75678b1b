' Maintains NetKey.DAT, one protected line whose fields are split on a full-width asterisk: a
' fixed code 205, a MAC string, a limit time, a last-renewal time in seconds since 1970/1/1, an
' ON/OFF flag and a date kept in LMDate. NetKey_Create writes the line with the flag OFF and
' NetKey_On switches it to ON. NetKey_Check validates the file and sets SP_MODE, and NetKey_LCheck
' re-validates it and refreshes the renewal time. Every rewrite goes through
' g_WebLicense.ProtectedString, and Option Compare Text makes the string tests case-insensitive.
Option Compare Text
Module basNetKey
	Public g_Avoid As Boolean
	Public Function NetKey_On() As Integer
		Dim wRet As Int32
		' NetKey_On always returns -1; its only effect is the file rewrite.
		wRet = -1

		If My.Computer.FileSystem.FileExists("NetKey.DAT") Then
			Dim objReader As New System.IO.StreamReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis")) '文字コード指定
			Dim wData As String
			Dim temp() As String
			wData = objReader.ReadLine   '改行まで読み込み
			objReader.Close()

			wData = g_WebLicense.UnProtectedString(wData)

			If wData = "" Then
				My.Computer.FileSystem.DeleteFile("NetKey.DAT")
			Else
				' Fields 0-3 and 5 are kept, and field 4 is forced to ON.
				temp = Split(wData, "＊", , CompareMethod.Text)
				wData = temp(0) & "＊" & temp(1) & "＊" & temp(2) & "＊" & temp(3) & "＊" & "ON＊" & temp(5)
				wData = g_WebLicense.ProtectedString(wData)

				Dim objWriter As New System.IO.StreamWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
				objWriter.WriteLine(wData)
				objWriter.Close()
			End If
		End If

		Return wRet
	End Function

	Public Function NetKey_Limit(ByRef rval As Boolean) As String
		Dim wData As String
		Dim temp() As String

		Dim objReader As New System.IO.StreamReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis")) '文字コード指定
		wData = objReader.ReadLine   '改行まで読み込み
		objReader.Close()

		wData = g_WebLicense.UnProtectedString(wData)

		If wData = "" Then
			My.Computer.FileSystem.DeleteFile("NetKey.DAT")
			NetKey_Limit = "0"
			rval = False
		Else
			temp = Split(wData, "＊", , CompareMethod.Text)
			' Returns the limit field as text and stores the date field in LMDate; rval reports
			' whether the line decoded.
			NetKey_Limit = temp(2)
			LMDate = temp(5)
			rval = True
		End If
	End Function

	Public Function NetKey_LCheck() As Integer
		Dim wNetKey As Integer
		Dim Limit As Int64
		Dim Renewal As Int64

		Dim wData As String
		Dim temp() As String

		Dim objReader As New System.IO.StreamReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis")) '文字コード指定
		wData = objReader.ReadLine   '改行まで読み込み
		objReader.Close()

		wData = g_WebLicense.UnProtectedString(wData)

		If wData = "" Then
			My.Computer.FileSystem.DeleteFile("NetKey.DAT")
			NetKey_LCheck = -1
		Else
			temp = Split(wData, "＊", , CompareMethod.Text)
			Limit = CType(temp(2), Int64)
			Renewal = CType(temp(3), Int64)

			' Three tests run in order: the limit has passed, the renewal time is later than now,
			' or more than 8553600 seconds have gone by since renewal. Each failure deletes the
			' file and returns -1.
			If (DateDiff("s", "1970/1/1 0:0:0", Now)) > Limit Then
				My.Computer.FileSystem.DeleteFile("NetKey.DAT")
				NetKey_LCheck = -1
				MsgBox("利用期限を超過しました。計算処理を中止します。", vbCritical + vbOKOnly, "認証エラー")
			ElseIf Renewal > (DateDiff("s", "1970/1/1 0:0:0", Now)) Then
				My.Computer.FileSystem.DeleteFile("NetKey.DAT")
				NetKey_LCheck = -1
				MsgBox("登録情報に異常があるか利用期限を超過しました。計算処理を中止します。", vbCritical + vbOKOnly, "認証エラー")
			ElseIf ((DateDiff("s", "1970/1/1 0:0:0", Now)) - Renewal) > 8553600 Then
				My.Computer.FileSystem.DeleteFile("NetKey.DAT")
				NetKey_LCheck = -1
				MsgBox("認証回避の期限を超過しました。計算処理を中止します。", vbCritical + vbOKOnly, "認証エラー")
			Else
				Dim wLine As String
				' On success the renewal field is set to now and the flag to ON, so the next call
				' measures from this run.
				wLine = temp(0) & "＊" & temp(1) & "＊" & temp(2) & "＊" & CStr(DateDiff("s", "1970/1/1 0:0:0", Now)) & "＊" & "ON＊" & temp(5)
				wLine = g_WebLicense.ProtectedString(wLine)

				Dim objWriter As New System.IO.StreamWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
				objWriter.WriteLine(wLine)
				objWriter.Close()

				NetKey_LCheck = 1
			End If
		End If
	End Function

	Public Function NetKey_Create(LMT As String) As Integer
		Dim wLine As String
		Dim MAC0 As String = ""
		Dim MAC1 As String = ""

		g_WebLicense.Get_Nic(MAC0, MAC1)

		' A new file starts with the flag OFF and the current time as renewal. LMDate must already
		' hold the date, because it becomes field 5.
		wLine = CStr(205) & "＊" & MAC1 & "＊" & LMT & "＊" & CStr(DateDiff("s", "1970/1/1 0:0:0", Now)) & "＊" & "OFF＊" & LMDate
		wLine = g_WebLicense.ProtectedString(wLine)

		Dim objWriter As New System.IO.StreamWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
		objWriter.WriteLine(wLine)
		objWriter.Close()

		Return 0
	End Function

	Public Function NetKey_Check(ByRef Avoid As Boolean) As Integer
		Dim objReader As New System.IO.StreamReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis")) '文字コード指定
		Dim wData As String
		Dim temp() As String
		wData = objReader.ReadLine   '改行まで読み込み
		objReader.Close()

		wData = g_WebLicense.UnProtectedString(wData)

		' An empty decode returns SP_MODE unchanged and leaves the file in place.
		If wData = "" Then Return SP_MODE

		temp = Split(wData, "＊", , CompareMethod.Text)
		Dim wDate As Integer = CType(temp(0), Int32)
		Dim MAC1 As String = temp(1)
		Dim Limit As Int64 = CType(temp(2), Int64)
		Dim Renewal As Int64 = CType(temp(3), Int64)
		LMDate = temp(5)
		' A flag other than ON or OFF leaves Avoid as the caller passed it.
		If temp(4) = "ON" Then Avoid = True
		If temp(4) = "OFF" Then Avoid = False

		' A flag of OFF ends the check at once, with SP_MODE unchanged.
		If Avoid = False Then
			MsgBox("通信回線は正常です。認証回避の処理は停止しました。", vbOKOnly + vbExclamation, "ステータス")
			Return SP_MODE
		End If

		' A zero limit becomes now plus one hour, capped at 23:59:59 on the LMDate day; at 23:30
		' on that day, the cap wins.
		If Limit = 0 Then
			Limit = DateDiff("s", "1970/1/1 0:0:0", Now) + 3600		' NOW + 1時間
			If Limit > DateDiff("s", "1970/1/1 0:0:0", CType(LMDate + " 23:59:59", Date)) Then
				Limit = DateDiff("s", "1970/1/1 0:0:0", CType(LMDate + " 23:59:59", Date))
			End If
		End If

		' SP_MODE starts at 1 and each failed test overwrites it. The value -3 survives only when
		' no MAC piece matched, Get_Nic returned a negative value, and both later time tests pass.
		SP_MODE = 1

		If ((DateDiff("s", "1970/1/1 0:0:0", Now)) - Renewal) > 8553600 Then
			SP_MODE = -2
		End If

		If wDate <> 205 Then
			SP_MODE = -2
		End If

		Dim MAC0 As String = ""
		Dim MAC2 As String = ""
		Dim intCount As Integer
		Dim wNic As Integer
		wNic = g_WebLicense.Get_Nic(MAC2, MAC0)

		Dim MAC11() As String
		' The current MAC list is split on colons, and any piece found inside the stored MAC
		' string counts as a match.
		MAC11 = Split(MAC0, ":", , CompareMethod.Text)
		Dim i As Integer
		intCount = 0

		For i = 0 To UBound(MAC11)
			If InStr(1, MAC1, MAC11(i), CompareMethod.Text) <> 0 Then
				intCount = 1
				Exit For
			End If
		Next

		If intCount = 0 Then
			SP_MODE = -2
		End If

		If (intCount = 0) And (wNic < 0) Then
			SP_MODE = -3		' Network NG 
		End If

		If Renewal > (DateDiff("s", "1970/1/1 0:0:0", Now)) Then
			SP_MODE = -2
		End If

		If Limit < (DateDiff("s", "1970/1/1 0:0:0", Now)) Then
			SP_MODE = -2
		End If

		If SP_MODE = 1 Then

			Dim wLine As String
			' The possibly derived limit is written back with renewal set to now, so a zero limit
			' is replaced by the computed one.
			wLine = CStr(205) & "＊" & MAC1 & "＊" & CType(Limit, String) & "＊" & CType(DateDiff("s", "1970/1/1 0:0:0", Now), String) & "＊" & "ON＊" & temp(5)
			wLine = g_WebLicense.ProtectedString(wLine)

			Dim objWriter As New System.IO.StreamWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
			objWriter.WriteLine(wLine)
			objWriter.Close()

			g_NetMode = 99
			MsgBox("認証サーバーに障害があるとして認証を回避しました。", vbOKOnly + vbExclamation, "認証回避")
		ElseIf SP_MODE = -3 Then     'network電源切れ
			SP_MODE = -1
			MsgBox("ネットワークが有効ではありません。回避処理を中止します。", vbCritical + vbOKOnly, "認証エラー")
		Else
			Kill("NetKey.DAT")
			SP_MODE = -1
			MsgBox("登録情報に異常があるか利用期限を超過しました。回避処理を中止します。", vbCritical + vbOKOnly, "認証エラー")
		End If

		Return SP_MODE
	End Function

	Public Function NetKey_Avoid() As Boolean
		Dim wData As String
		Dim temp() As String

		If Not My.Computer.FileSystem.FileExists("NetKey.DAT") Then Return False

		Dim objReader As New System.IO.StreamReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis")) '文字コード指定
		wData = objReader.ReadLine   '改行まで読み込み
		objReader.Close()

		wData = g_WebLicense.UnProtectedString(wData)

		If wData = "" Then Return False

		temp = Split(wData, "＊", , CompareMethod.Text)

		' Returns True only for a decodable file whose limit field is nonzero.
		If CType(temp(2), Int64) = 0 Then
			NetKey_Avoid = False
		Else
			NetKey_Avoid = True
		End If

	End Function
End Module
