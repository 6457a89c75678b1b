''' <summary>
''' Returns a hint string for an input field, chosen by the kind of control that raised it, the tab
''' page it sits on and its index within that page. Disp_Msg is the only public entry. It reduces
''' the sender to a category number, then dispatches on TabIndex to one private function per tab.
''' Each of those functions selects first on category and then on Index. No state is kept between
''' calls, so the result depends only on the three arguments.
''' </summary>
Module Dsp_Msg
	'メッセージ表示（外部参照）
	Public Function Disp_Msg(ByVal sender As Object, ByVal TabIndex As Integer, ByVal Index As Integer) As String
		Dim DspText As String = ""
		Dim i As Integer

		' Maps the control type to category 0 to 6, and unknown types are treated as text boxes.
		' Only category 0 carries texts, and categories 1 to 6 return "".
		If TypeOf sender Is TextBox Then
			i = 0
		ElseIf TypeOf sender Is RadioButton Then
			i = 1
		ElseIf TypeOf sender Is ComboBox Then
			i = 2
		ElseIf TypeOf sender Is CheckBox Then
			i = 3
		ElseIf TypeOf sender Is GroupBox Then
			i = 4
		ElseIf TypeOf sender Is Button Then
			i = 5
		ElseIf TypeOf sender Is GARDENIA_GRID Then
			i = 6
		Else
			' A Nothing sender fails every TypeOf test and lands here, so it is handled like a
			' text box.
			i = 0
		End If

		' A TabIndex outside 0 to 9 matches no case and returns the empty DspText.
		Select Case TabIndex
			Case 0
				DspText = Disp_Msg_khn(i, Index)
			Case 1
				DspText = Disp_Msg_Jsn(i, Index)
			Case 2
				DspText = Disp_Msg_Jbk(i, Index)
			Case 3
				' Example: a TextBox sender with TabIndex 3 and Index 2 gives i = 0, then
				' Disp_Msg_Yit(0, 2) matches Case 2, 3 and returns the F=1.2 default text.
				DspText = Disp_Msg_Yit(i, Index)
			Case 4
				DspText = Disp_Msg_Tai(i, Index)
			Case 5
				DspText = Disp_Msg_Kui(i, Index)
			Case 6
				DspText = Disp_Msg_Fsk(i, Index)
			Case 7
				DspText = Disp_Msg_Dos(i, Index)
			Case 8
				DspText = Disp_Msg_Hgai(i, Index)
			Case 9
				DspText = Disp_Msg_Gnk(i, Index)
		End Select
		Return DspText
	End Function

	'基本条件
	Private Function Disp_Msg_khn(ByVal sw As Integer, ByVal Index As Integer) As String
		' Initialised first so that every path that sets nothing returns "" instead of Nothing.
		Disp_Msg_khn = ""
		Select Case sw
			Case 0
				' On tab 0 only fields 7, 8, 24 and 25 have hints. For example, Index 9 reaches
				' Case Else and yields "".
				Select Case Index
					Case 7
						Disp_Msg_khn = "海底面に傾斜がある場合、下向きの角度を＋として入力します"
					Case 8
						Disp_Msg_khn = "土圧を計算する範囲の最も下側の位置を入力します"
					Case 24
						Disp_Msg_khn = "常時の場合に使用する粘性土崩壊角を入力します"
					Case 25
						Disp_Msg_khn = "地震時の崩壊角算定式のルートの中身が０以下になった場合に使用する角度を入力します"
					Case Else
						Disp_Msg_khn = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'地層情報共通
	Private Function Disp_Msg_Jsn(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Jsn = ""
		Select Case sw
			Case 0
				' This Select has only Case Else, so every field on tab 1 returns "".
				Select Case Index
					Case Else
						Disp_Msg_Jsn = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'地層条件（地層名別）
	Private Function Disp_Msg_Jbk(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Jbk = ""
		Select Case sw
			Case 0
				' As on tab 1, every field index on tab 2 returns "".
				Select Case Index
					Case Else
						Disp_Msg_Jbk = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'木矢板、コンクリート矢板
	Private Function Disp_Msg_Yit(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Yit = ""
		Select Case sw
			Case 0
				Select Case Index
					' Index 0 deliberately has no text and returns the initial "".
					Case 0
					Case 1
						Disp_Msg_Yit = "0.0とした場合、F=1.2を設定します"
					' Indexes 1, 2 and 3 all show the same text: entering 0.0 makes F=1.2 the
					' value used.
					Case 2, 3
						Disp_Msg_Yit = "0.0とした場合、F=1.2を設定します"
					Case 4
						Disp_Msg_Yit = "0.0とした場合、0.1を設定します"
					' Indexes 5 to 10 have no case here and fall to Case Else. Indexes 11 to 14
					' explain which material or sheet-pile value replaces an input of 0.0.
					Case 11, 12
						Disp_Msg_Yit = "0.0とした場合、指定した材質の許容応力度を使用します"
					Case 13
						Disp_Msg_Yit = "0.0とした場合、指定した材質の降伏応力度を使用します"
					Case 14
						Disp_Msg_Yit = "0.0とした場合､指定した矢板のヤング係数を使用します（E=200.0 kN/mm²）"
					Case Else
						Disp_Msg_Yit = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'タイロッド
	Private Function Disp_Msg_Tai(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Tai = ""
		Select Case sw
			Case 0
				' Every field on tab 4 returns "".
				Select Case Index
					Case Else
						Disp_Msg_Tai = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'鋼管、H鋼杭
	Private Function Disp_Msg_Kui(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Kui = ""
		Select Case sw
			Case 0
				Select Case Index
					' On tab 5 only Index 0 has a hint, for the pile Young's modulus default.
					Case 0
						Disp_Msg_Kui = "0.0とした場合､指定した杭のヤング係数を使用します｡ （E=200.0 kN/mm²）"
					Case Else
						Disp_Msg_Kui = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'追加矢板の諸元
	Private Function Disp_Msg_Fsk(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Fsk = ""
		Select Case sw
			Case 0
				Select Case Index
					Case 5
						Disp_Msg_Fsk = "追加矢板の腐食を考慮する場合に使用する低減率を入力してください"
					Case 6
						' The text states its own example: with 3 significant digits, 12345
						' becomes 12300.
						Disp_Msg_Fsk = "鋼矢板のＩ，Ｚを指定した有効桁数で切り捨てます. ０なら小数点以下１桁目を四捨五入します.  ３なら12345→12300"
					Case Else
						Disp_Msg_Fsk = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'土圧関係
	Private Function Disp_Msg_Dos(ByVal sw As Integer, ByVal Index As Integer) As String
		' The category 0 case label below refers to the ground-reaction fields, but all input
		' types other than category 0 still get no text.
		Disp_Msg_Dos = ""
		Select Case sw
			Case 0	'地盤反力関係
				Select Case Index
					' TabIndex 7 routes here. Only indexes 0, 1 and 4 have hints, the first two
					' for the coefficient α used from N or E0 values.
					Case 0
						Disp_Msg_Dos = "地盤反力係数の推定に用いる係数α（N値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
					Case 1
						Disp_Msg_Dos = "地盤反力係数の推定に用いる係数α（E0値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
					Case 4
						Disp_Msg_Dos = "通常 40.0 ～ 80.0 の値を入力します"
					Case Else
						Disp_Msg_Dos = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'背面水位
	Private Function Disp_Msg_Hgai(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Hgai = ""
		Select Case sw
			Case 0
				' Every field on tab 8 returns "".
				Select Case Index
					Case Else
						Disp_Msg_Hgai = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function
	'工事基面水位
	Private Function Disp_Msg_Gnk(ByVal sw As Integer, ByVal Index As Integer) As String
		Disp_Msg_Gnk = ""
		Select Case sw
			Case 0
				' Every field on tab 9 returns "".
				Select Case Index
					Case Else
						Disp_Msg_Gnk = ""
				End Select
			Case 1
			Case 2
			Case 3
			Case 4
			Case 5
			Case 6
		End Select
	End Function

End Module
