''' <summary>
''' A message's answer steers the program: 土質条件's 一括コピー asks before copying the shown pile
''' row's soil layers to the other pile rows, and the dialog is answered by clicking its buttons.
''' </summary>
Public Class MessageBoxTests

    Private Shared Function Click(label As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim b = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text = label)
                   If b Is Nothing Then Return False
                   b.PerformClick()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub PileSoilCopyHappensOnlyWhenAnsweredYes()
        OnUi(Sub()
                 Dim main = Global.SOLLAZA.My.MyProject.Forms.frmMain
                 Dim dos = Global.SOLLAZA.My.MyProject.Forms.FrmM_DosJkn
                 ' Two pile rows with their own soil layers (杭毎に土層定数を設定する on).
                 WTN.kzh.count = 2
                 g_ActiveKIndex = 0
                 WTN.jk.m_KuiDFlag = 1
                 WTN.tds(0).count = 1 : WTN.tds(0).lv(0) = 3.0
                 WTN.tds(1).count = 1 : WTN.tds(1).lv(0) = -8.0
                 main.MenuItem_Input007.PerformClick()
                 dos.Tab_C007.SelectedTab = dos.Tab_P702
                 Try
                     Handler = Click("No")
                     dos.Btn_gm0704.PerformClick()
                     Assert.Equal(-8.0, WTN.tds(1).lv(0))
                     Handler = Click("Yes")
                     dos.Btn_gm0704.PerformClick()
                     Assert.Equal(3.0, WTN.tds(1).lv(0))
                 Finally
                     Handler = Nothing
                     main.MenuItem_New.PerformClick()
                 End Try
             End Sub)
        Assert.Equal(2, Seen.Where(Function(s) s.StartsWith("データのコピー")).Count())
    End Sub
End Class
