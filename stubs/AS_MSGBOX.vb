' Stand-in for the maker's message box library AS_MSGBOX (class AS_MsgBox), which is not part of
' this source. AS_MsgBox shows the prompt in a standard message box with the buttons, icon and
' title given and returns the button the user chose; fnt, the maker's dialog font, is Nothing
' at every call.
Namespace Global.AS_MSGBOX
    Public Class AS_MsgBox
        Public Function AS_MsgBox(ByVal prompt As Object, ByVal buttons As MsgBoxStyle, ByVal title As String, ByVal fnt As Font) As MsgBoxResult
            Return MsgBox(prompt, buttons, title)
        End Function
    End Class
End Namespace
