Public Class StartTests
    <Fact>
    Public Sub ProgramStartsInEvaluationModeWithAnUntitledDesign()
        OnUi(Sub()
                 Dim f = Global.SOLLAZA.My.MyProject.Forms.frmMain
                 Assert.StartsWith("棚式係船岸5 Ver", f.Text)
                 Assert.EndsWith(" - 無題", f.Text)
                 Assert.Equal(-1, Protect.SP_MODE)
                 Assert.False(f.MenuItem_Save.Enabled)
                 Assert.False(f.MenuItem_SaveAs.Enabled)
                 Assert.False(f.ToolStripButton4.Enabled)
             End Sub)
        Assert.Contains(Seen, Function(s) s.StartsWith("評価版"))
    End Sub
End Class
