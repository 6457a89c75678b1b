''' <summary>
''' Checks the main form right after start: its title begins with the fixed name and version and
''' ends with " - 無題", Protect.SP_MODE is -1, both save menu items and ToolStripButton4 are
''' disabled, the new-version check reads back on, and Seen holds a 評価版 entry.
''' </summary>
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
                 ' The harness starts with 起動時に最新バージョンをチェック stored on: read back at the start.
                 Assert.True(f.MenuItem_NewVer.Checked)
             End Sub)
        Assert.Contains(Seen, Function(s) s.StartsWith("評価版"))
    End Sub
End Class
