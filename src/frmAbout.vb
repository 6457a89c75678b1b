''' <summary>
''' Shows the program name and version and lets the user see and store the user registration:
''' loading reads four registry values into the text boxes, and the register button writes them back
''' under the same keys, then closes with OK, as the OK button does.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LblSysName.Text = "棚式係船岸5"
        ' SYSTEM_VER is the shown version text, not the data version number that files carry.
        Me.LblVersion.Text = "ﾊﾞｰｼﾞｮﾝ" + Get_Sysver.SYSTEM_VER
        ' ユーザー登録: the same keys frmMain_Load reads at start-up.
        TxtName.Text = GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        TxtUID.Text = GetRegValue("Software\AEC Applications\AECLicense2\wtn_win", "UID")
        TxtPKEY.Text = GetRegValue("Software\AEC Applications\AECLicense2\wtn_win", "PKEY")
        TxtPCNO.Text = GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")
    End Sub

    ''' <summary>Stores the registration; frmMain_Load reads it at the next start.</summary>
    Private Sub Regist_Button_Click(sender As Object, e As EventArgs) Handles Regist_Button.Click
        ' Each value goes back to the key frmAbout_Load read it from; a key changed here must
        ' change there too.
        SetRegValue("Software\AEC Applications\AECLicense2", "NAME", TxtName.Text)
        SetRegValue("Software\AEC Applications\AECLicense2\wtn_win", "UID", TxtUID.Text)
        SetRegValue("Software\AEC Applications\AECLicense2\wtn_win", "PKEY", TxtPKEY.Text)
        SetRegValue("Software\AEC Applications\AECLicense2", "PCNO", TxtPCNO.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
