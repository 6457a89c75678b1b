''' <summary>
''' Keeps one shared AS_MsgBox and passes each call through to it, with an OK button and a default
''' title.
''' </summary>
Public Module AS_MSG_BOX
    Private ReadOnly _box As New AS_MSGBOX.AS_MsgBox
Public Function AS_MSG(ByVal prompt As Object,
			   Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.OkOnly,
			   Optional ByVal title As String = "メッセージ",
			   Optional ByVal fnt As Font = Nothing) As MsgBoxResult
Return _box.AS_MsgBox(prompt, buttons, title, fnt)
End Function
End Module
