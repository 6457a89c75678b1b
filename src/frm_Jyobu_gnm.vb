' Dialog that edits a block name and three Ganma values held in shared variables, writing them
' back on OK only if no other block already uses the name. ButtonSw is set to 0 for OK and 1 for
' Cancel, and both buttons dispose the form.
Option Strict On

Public Class frm_Jyobu_gnm

    Private Sub frm_Jyoubu_gnm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Enabled = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        Txt_gnm00.Text = CStr(RTrim(BlkName))
        Txt_gnm01.Text = Format(Ganma(0), "0.000")
        Txt_gnm02.Text = Format(Ganma(1), "0.000")
        Txt_gnm03.Text = Format(Ganma(2), "0.000")

    End Sub

    Private Sub Txt_gnm_Leave(sender As Object, e As EventArgs) Handles Txt_gnm01.Leave, Txt_gnm02.Leave, Txt_gnm03.Leave
        Dim tb As TextBox

        tb = CType(sender, TextBox)
        ' Val takes the leading number and gives 0 for text without one, so "2" shows as "2.000"
        ' and "abc" as "0.000".
        tb.Text = Format(Val(tb.Text), "0.000")
    End Sub

    Private Sub Txt_gnm_Enter(sender As Object, e As EventArgs) Handles Txt_gnm00.Enter, Txt_gnm01.Enter, Txt_gnm02.Enter, Txt_gnm03.Enter
        ' Entering resets the flag, so the first click selects all and the next click only places
        ' the caret.
        MD_TXT_SEL_FLG = False
    End Sub

    Private Sub Txt_gnm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gnm00.MouseDown, Txt_gnm01.MouseDown, Txt_gnm02.MouseDown, Txt_gnm03.MouseDown

        Dim tb As TextBox
        tb = DirectCast(sender, TextBox)

        If (MD_TXT_SEL_FLG = False) Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If (MD_TXT_SEL_FLG) Then tb.SelectAll()

    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click

        Dim i As Integer

        '名称
        For i = 0 To WTN.jbd.count - 1
            ' The block's own index Blk_No is skipped, and only entries with a positive no are
            ' compared, case-insensitively against trailing-trimmed names.
            If i <> Blk_No Then
                If WTN.jbd.no(i) > 0 Then
                    If StrComp(Txt_gnm00.Text, RTrim(WTN.jbd.bname(i)), CompareMethod.Text) = 0 Then
                        Call AS_MSG_BOX.AS_MSG("指定したブロック名称は既に他ブロックで設定されています.", CType(vbOKOnly & vbCritical, MsgBoxStyle), "警告", Nothing)
                        Exit Sub
                    End If
                End If
            End If
        Next

        ' Shared values change only after the name check passes, so Cancel leaves them as they
        ' were.
        BlkName = Txt_gnm00.Text
        Ganma(0) = Val(Txt_gnm01.Text)
        Ganma(1) = Val(Txt_gnm02.Text)
        Ganma(2) = Val(Txt_gnm03.Text)
        ButtonSw = 0
        Enabled = False
        DialogResult = DialogResult.OK
        Me.Dispose()

    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        ButtonSw = 1
        Enabled = False
        DialogResult = DialogResult.Cancel
        Me.Dispose()
    End Sub

End Class
