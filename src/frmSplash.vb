''' <summary>
''' On load, shows the system name and Get_Sysver.SYSTEM_VER, centres the name and places the
''' version 20 pixels from the right edge.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'タイトルバーテキスト
        Me.LblSysName.Text = "棚式係船岸5"
        Me.LblVersion.Text = "ﾊﾞｰｼﾞｮﾝ" + Get_Sysver.SYSTEM_VER
        Me.LblSysName.Left = Me.Width / 2 - Me.LblSysName.Width / 2
        Me.LblVersion.Left = Me.Width - Me.LblVersion.Width - 20

    End Sub

End Class
