''' <summary>
''' Drives the main window on the UI thread to check what a new design holds and what its input
''' pages show. Each test clicks MenuItem_New to start from the template, then reads WTN's fields or
''' a page's lists and grids directly. The coordinate test answers its dialog through Handler and
''' clears it afterwards.
''' </summary>
Public Class DataFileTests
    ''' <summary>
    ''' A Func, so each Main() fetches the default instance when it is called, not one captured when
    ''' the class is first used.
    ''' </summary>
    Private Shared ReadOnly Main As Func(Of frmMain) = Function() Global.SOLLAZA.My.MyProject.Forms.frmMain

    <Fact>
    Public Sub NewDesignIsTheTemplateWithItsSuperstructure()
        OnUi(Sub()
                 ' Zeroed first, so the count of 4 below can only come from New loading the
                 ' template.
                 include.WTN.jzd.count = 0
                 Main().MenuItem_New.PerformClick()
                 With include.WTN
                     Assert.Equal(4, .jzd.count)
                     Assert.Equal(10.0, .jzd.xx(2))
                     Assert.Equal(1.0, .jzd.yy(2))
                     Assert.Equal(4, .jld.count)
                     Assert.Equal(5, .jbd.xycount(0))
                     Assert.Equal(2, .jkd.dcount(0))
                     Assert.Equal(3, .jk.skijun)
                     Assert.Equal(1.5, .BKS.YNF.mG(0))
                 End With
                 ' 0 means the template passes Chk_Data, the check a calculation run makes before
                 ' writing its input files.
                 Assert.Equal(0, Chk_Set_Data.Chk_Data())
             End Sub)
    End Sub

    <Fact>
    Public Sub CoordinateDialogShowsTheTemplatePoints()
        Dim rows As New List(Of String)
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_xy Then Return False
                      Dim g = DirectCast(f, frm_Jyobu_xy).GridofXY
                      For i = 0 To 4
                          ' The template has four points, so the fifth row is the grid's empty one
                          ' and reads as a bare comma.
                          rows.Add(g.Rows(i).Cells(0).Value & "," & g.Rows(i).Cells(1).Value)
                      Next
                      ' Cancel ends the dialog; returning True marks the form as handled, while
                      ' False leaves any other form to the harness.
                      f.DialogResult = DialogResult.Cancel
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     Main().MenuItem_New.PerformClick()
                     Main().Tool_Bt02.Checked = True
                     Global.SOLLAZA.My.MyProject.Forms.FrmM_JbkDat.Btn0200_Zahyo.PerformClick()
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        Assert.Equal({"0.000,3.000", "10.000,3.000", "10.000,1.000", "0.000,1.000", ","}, rows)
    End Sub

    <Fact>
    Public Sub CatalogueListsFillTheTieWaleAndSheetPilePages()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt04.Checked = True
                 Dim tz = Global.SOLLAZA.My.MyProject.Forms.FrmM_TziSgn
                 Assert.Equal(9, tz.Clb_tai04(0).Items.Count)
                 Assert.Equal("    φ32", tz.Clb_tai04(0).Items(1))
                 Assert.Equal(5, tz.Clb_tai04(2).Items.Count)
                 Assert.Equal(10, tz.ChkLst_Hroks.Items.Count)
                 ' In a new design all ten ChkLst_Hroks items start checked.
                 Assert.Equal(10, tz.ChkLst_Hroks.CheckedItems.Count)
                 Dim ys = Global.SOLLAZA.My.MyProject.Forms.FrmM_YitSgn.lst_yit.Items.Cast(Of String)().ToList()
                 Assert.Equal(11, ys.Count)
                 Assert.StartsWith("III型", ys(1))
                 Assert.Contains("ハット形", ys(9))
             End Sub)
    End Sub

    <Fact>
    Public Sub SwitchesShowTheArbitraryEarthPressurePage()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Assert.True(Main().MenuItem_Input011.Available)
                 Main().Tool_Bt11.Checked = True
                 Assert.True(Global.SOLLAZA.My.MyProject.Forms.FrmM_NinDos.Tab_C011.Visible)
                 ' For the template both program switches read 0, with MenuItem_Input011 available
                 ' and the Tab_C011 page visible.
                 Assert.Equal(0, CInt(FILE_I_Rst.Read_T_PROGSW()))
                 Assert.Equal(0, FILE_I_Rst.Prog_Sw)
             End Sub)
    End Sub
End Class
