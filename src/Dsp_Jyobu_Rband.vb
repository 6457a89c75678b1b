Module Dsp_Jyobu_Rband
	'ゴムバンド表示（描画）
	Public Sub Disp_RB_Band(ByVal Grp_Jyobu As Graphics, ByVal kx As Single, ByVal ky As Single, ByVal mx As Single, ByVal my As Single, ByRef bmmx As Single, ByRef bmmy As Single)
		' Draws only when the mouse has moved since the last call, then records the new position.
		If mx <> bmmx Or my <> bmmy Then
			Grp_Jyobu.DrawLine(Pens.Yellow, kx, ky, mx, my)
			bmmx = mx
			bmmy = my
		End If
	End Sub

	'ゴムバンド表示（描画）
	Public Sub Disp_RB_Kukei(ByVal Grp_Jyobu As Graphics, ByVal kx As Single, ByVal ky As Single, ByVal mx As Single, ByVal my As Single, ByRef bmmx As Single, ByRef bmmy As Single)
		If mx <> bmmx Or my <> bmmy Then
			' DrawRectangle takes a width and height, so the size is measured from the anchor
			' to the mouse position.
			Grp_Jyobu.DrawRectangle(Pens.Yellow, Math.Min(kx, mx), Math.Min(ky, my), Math.Abs(mx - kx), Math.Abs(my - ky))
			bmmx = mx
			bmmy = my
		End If
	End Sub
End Module
