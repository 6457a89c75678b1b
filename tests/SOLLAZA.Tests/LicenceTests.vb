Imports System.IO

''' <summary>
''' The licence check run again with a key file of licence mode 1 (the HASP dongle) in the program
''' folder: the key is read, no dongle answers, and the program stays in evaluation mode.
''' </summary>
Public Class LicenceTests

    <Fact>
    Public Sub AHaspKeyWithoutItsDongleKeepsEvaluationMode()
        OnUi(Sub()
                 Dim main = Global.SOLLAZA.My.MyProject.Forms.frmMain
                 Dim key = Path.Combine(WTN_PATH, "AECPRO.KEY")
                 Dim notices = Seen.Where(Function(s) s.StartsWith("評価版")).Count()
                 ChDir(WTN_PATH)
                 File.WriteAllText(key, "WTNM5A1B2C3D" & vbCrLf & "1" & vbCrLf)
                 Try
                     sppckmnu.Chk_Protect_Attest(main)
                     Assert.Equal(1, g_NetMode)
                     Assert.Equal(-1, Protect.SP_MODE)
                     Assert.False(main.MenuItem_Save.Enabled)
                     Assert.False(main.MenuItem_Print.Enabled)
                     Assert.Equal(notices + 1, Seen.Where(Function(s) s.StartsWith("評価版")).Count())
                 Finally
                     File.Delete(key)
                     HaspChk.GetNetMode()
                 End Try
             End Sub)
    End Sub
End Class
