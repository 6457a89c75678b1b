Option Strict On
Public Class frm_Jyobu_mu


    Private Sub frm_Jyoubu_mu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Enabled = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ' At least one decimal matches the listed entries 0.5 to 0.8, and up to three keep what
        ' the design file holds.
        cmd_mu.Text = Format(KentMu, "0.0##")

    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click

        ' Typed values outside the list are accepted too.
        If Not IsNumeric(cmd_mu.Text) Then
            cmd_mu.Focus()
            Exit Sub
        End If
        KentMu = CDbl(cmd_mu.Text)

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
