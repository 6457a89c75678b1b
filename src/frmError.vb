' Shows an error dialog whose title, message and one of two pictures come from shared values
' (ErMsgTitl, ErMsgMoji, ErrIndex), sizing the label and form from the message's line count and
' longest line. Load also keeps the message's first line in ErMoji, which the help button turns
' into a page under help\ beneath WTN_PATH. Shown then places the exit button depending on whether
' the help button is visible.
Option Compare Text

Public Class frmError
    Dim ErMoji As String '// エラーヘルプ用
    Public ppp%
    Public Pic_Err() As System.Windows.Forms.PictureBox

    Private Sub frmError_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = ErMsgTitl
        Lbl_gm.Text = ErMsgMoji

        Dim i As Short
        Dim ii As Short
        Dim iii As Short
        Dim llv As Single
        Dim iPoint() As Short ' // 改行位置

        ReDim Pic_Err(1)
        Pic_Err(0) = Pic_gm00
        Pic_Err(1) = Pic_gm01

        ReDim iPoint(0)
        For i = 0 To 1
            Pic_Err(i).Visible = False
            Pic_Err(i).Enabled = False
        Next i
        ' ErrIndex must be 0 or 1, or this indexing throws.
        Pic_Err(ErrIndex).Visible = True
        Pic_Err(ErrIndex).Enabled = True

        ' iPoint collects 1, each vbCr position, then Len+1 (i after the loop); for "ab" & vbCr &
        ' "cde" that is 1, 3, 7, so ii = 2 and the widest span is 4.
        iPoint(0) = 1
        ii = 0
        For i = 1 To Len(ErMsgMoji$)
            If Mid(ErMsgMoji$, i, 1) = vbCr Then
                ii = ii + 1
                ReDim Preserve iPoint(ii)
                iPoint(ii) = i
            End If
        Next i
        ii = ii + 1
        ReDim Preserve iPoint(ii)
        iPoint(ii) = i

        If ii = 1 Then
            ErMoji = ErMsgMoji
        Else
            ' Only the text before the first vbCr names the help page.
            ErMoji = Mid(ErMsgMoji$, 1, iPoint(1) - 1)
        End If

        For i = 0 To ii - 1
            If llv < iPoint(i + 1) - iPoint(i) Then
                llv = iPoint(i + 1) - iPoint(i)
            End If
        Next i

        ' Points times 4/3 gives pixels at 96 dpi, taking each character as about one font size
        ' wide.
        Lbl_gm.Width = Lbl_gm.Font.SizeInPoints * llv * 4 / 3
        If ii = 1 Then
            ' A one-line message gets an extra line of height.
            Lbl_gm.Height = Lbl_gm.Font.SizeInPoints * (ii + 2) * 4 / 3 '// Label の高さ！
        Else
            Lbl_gm.Height = Lbl_gm.Font.SizeInPoints * (ii + 1) * 4 / 3 '// Label の高さ！
        End If
        Me.Width = Lbl_gm.Width + 100
        Me.Height = Lbl_gm.Height + 100
        CB_Exit.Top = Lbl_gm.Height + 20
        CB_Help.Left = (Me.Width / 2) + 2
        CB_Help.Top = Lbl_gm.Height + 20
    End Sub

    Private Sub frmError_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' CB_Help.Visible must be set before the form is shown.
        If CB_Help.Visible = True Then
            CB_Exit.Left = (Me.Width / 2) - CB_Exit.Width - 2
        Else
            CB_Exit.Left = (Me.Width / 2) - (CB_Exit.Width / 2)
        End If
    End Sub

    Private Sub CB_Exit_Click(sender As Object, e As EventArgs) Handles CB_Exit.Click
        Me.DialogResult = DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub CB_Help_Click(sender As Object, e As EventArgs) Handles CB_Help.Click
        Dim HelpFile$

        ChDrive(WTN_PATH$)
        ChDir(WTN_PATH$)

        ' This relative path resolves against the directory just set to WTN_PATH.
        HelpFile$ = "help\" & ErMoji & ".htm"

        ' The value 5 is SW_SHOW.
        Dim lRet& = ShellExecute(GetDesktopWindow(), "open", HelpFile$, vbNullString, vbNullString, 5)

    End Sub
End Class
