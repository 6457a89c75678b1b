Imports System.Reflection

''' <summary>
''' The 上部工 editor worked by mouse on the new design's section (points 1-4 at (0,3), (10,3),
''' (10,1), (0,1), lines 1-2, 2-3, 3-4, 4-1, block A "棚" numbered at (5,2), check point 1 on
''' point 4), the 模式図 page and the 任意土圧 diagram.
''' </summary>
Public Class SuperstructureTests
    ''' <summary>
    ''' Read through a Func so each call fetches the My.Forms default instance anew. Once a form is
    ''' disposed, the next read yields a fresh one instead of a stale reference.
    ''' </summary>
    Private Shared ReadOnly Main As Func(Of frmMain) = Function() Global.SOLLAZA.My.MyProject.Forms.frmMain
    Private Shared ReadOnly Page As Func(Of FrmM_JbkDat) = Function() Global.SOLLAZA.My.MyProject.Forms.FrmM_JbkDat

    ''' <summary>
    ''' Puts the section described in the class summary under the clicks below.
    ''' </summary>
    Private Shared Sub NewDesignOnThePage()
        Main().MenuItem_New.PerformClick()
        Main().Tool_Bt02.Checked = True
    End Sub

    ''' <summary>A click on the drawing at model point (x, y), through the picture's own mapping.</summary>
    Private Shared Sub Click(x As Double, y As Double, Optional b As MouseButtons = MouseButtons.Left)
        ' Model to screen: x runs right from Gx, and y is subtracted from Gy because screen y
        ' grows downward. With Gx 100, kx 0 and scl 20, model x 5 lands at pixel 200. CInt rounds
        ' to the nearest pixel.
        Dim e As New MouseEventArgs(b, 1, CInt(pd.Gx + (x - pd.kx) * pd.scl), CInt(pd.Gy - (y - pd.ky) * pd.scl), 0)
        ' Both methods are protected, so they are fetched on Control and invoked. The invocation
        ' dispatches virtually and reaches the picture's overrides and handlers. No MouseClick
        ' event is raised.
        For Each m In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(m, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Page().Pic_Jyobu, {e})
        Next
    End Sub

    <Fact>
    Public Sub LinesAddedByMouseTakeTheLowestFreeNumberAndDeletingOneMarksItAndItsBlock()
        ' Answers only frm_Jyobu_xy and returns False for any other form. It writes x and y into
        ' grid rows 4 and 5, after the four section points, giving (0,5) and (10,5).
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_xy Then Return False
                      Dim g = DirectCast(f, frm_Jyobu_xy).GridofXY
                      g(0, 4).Value = "0" : g(1, 4).Value = "5"
                      g(0, 5).Value = "10" : g(1, 5).Value = "5"
                      DirectCast(f, frm_Jyobu_xy).Btn_OK.PerformClick()
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     NewDesignOnThePage()
                     ' A dialog left open by an earlier test would not read the design again.
                     Global.SOLLAZA.My.MyProject.Forms.frm_Jyobu_xy = Nothing
                     Page().Btn0200_Zahyo.PerformClick()
                     ' Both new rows first take the count, 6; the later one then takes the highest
                     ' free number.
                     Assert.Equal({6, 5}, WTN.jzd.no.Skip(4).Take(WTN.jzd.count - 4))
                     ' Once the modal dialog has closed, the main form must be enabled again.
                     Assert.True(Main().Enabled)

                     Page().Btn0201_AddLine.PerformClick()
                     ' The new points (0,5) and (10,5) are picked as ends, adding a fifth line in
                     ' slot 4.
                     Click(0, 5)
                     Click(10, 5)
                     Click(0, 0, MouseButtons.Right)
                     Click(0, 0, MouseButtons.Right)
                     Page().Btn0202_DelLine.PerformClick()
                     Click(5, 5)
                     Click(5, 3)
                     Click(5, 0, MouseButtons.Right)
                     With WTN
                         Assert.Equal({-999, 2, 3, 4, -999}, .jld.no.Take(.jld.count))
                         Assert.Equal(-999, .jbd.no(0))
                     End With

                     Page().Btn0201_AddLine.PerformClick()
                     Click(10, 5)
                     Click(0, 5)
                     With WTN.jld
                         ' The re-added line takes slot 0 and the lowest free number, 1, instead
                         ' of growing the count. Slot 4 stays -999.
                         Assert.Equal({1, 2, 3, 4, -999}, .no.Take(.count))
                         ' sno and eno hold point indexes, not numbers: the first click's point
                         ' (10,5) is at index 5 and the second's, (0,5), at index 4.
                         Assert.Equal({5, 4}, { .sno(0), .eno(0)})
                     End With
                 End Sub)
        Finally
            ' Cleared in Finally so a failed assert cannot leave this answer for the dialogs of
            ' later tests.
            Handler = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' With point 1 deleted the points are numbered 2, 3, 4; a point added then takes the free
    ''' number 1, and the lines keep their ends.
    ''' </summary>
    <Fact>
    Public Sub PointAddedAfterTheFirstIsDeletedTakesTheFreeNumber()
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_xy Then Return False
                      Dim g = DirectCast(f, frm_Jyobu_xy).GridofXY
                      ' With row 0 current, context menu item 3 removes point 1. Rows 0 to 2 then
                      ' hold points 2, 3 and 4, and row 3 takes the new point.
                      g.CurrentCell = g(0, 0)
                      g.ContextMenuStrip.Items(3).PerformClick()
                      For Each c In {0, 1}
                          ' Typing through BeginEdit, the editing control and EndEdit runs the
                          ' grid's edit events, unlike the direct Value assignments in the first
                          ' test.
                          g.CurrentCell = g(c, 3)
                          g.BeginEdit(True)
                          g.EditingControl.Text = "5"
                          g.EndEdit()
                      Next
                      DirectCast(f, frm_Jyobu_xy).Btn_OK.PerformClick()
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     NewDesignOnThePage()
                     Global.SOLLAZA.My.MyProject.Forms.frm_Jyobu_xy = Nothing
                     Page().Btn0200_Zahyo.PerformClick()
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        With WTN
            Assert.Equal({2, 3, 4, 1}, .jzd.no.Take(.jzd.count))
            Assert.Equal({2, 0, 1}, { .jld.no(1), .jld.sno(1), .jld.eno(1)})
        End With
    End Sub

    <Fact>
    Public Sub BlockWithATakenNameIsRefusedAndADeletedOneIsOnlyMarked()
        ' One name per dialog: 棚 is already block A's and is refused, and B is accepted. A third
        ' dialog would find the queue empty and throw.
        Dim names As New Queue(Of String)({"棚", "B"})
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_gnm Then Return False
                      Dim g = DirectCast(f, frm_Jyobu_gnm)
                      g.Txt_gnm00.Text = names.Dequeue()
                      g.Txt_gnm01.Text = "24.5"
                      g.Txt_gnm02.Text = "14.5"
                      g.Txt_gnm03.Text = "25"
                      ' Posted, so that the refusal's message box opens outside the harness's tick
                      ' and is answered by it.
                      g.BeginInvoke(Sub()
                                        g.Btn_OK.PerformClick()
                                        ' A refused OK leaves the dialog open, so Cancel closes
                                        ' it. An accepted OK has already disposed the dialog, so
                                        ' Cancel is skipped.
                                        If Not g.IsDisposed Then g.Btn_Cancel.PerformClick()
                                    End Sub)
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     NewDesignOnThePage()
                     Page().Btn0203_AddBlock.PerformClick()
                     ' The outline is taken from the line nearest the click, then the number goes
                     ' where the second click is.
                     Click(5, 2.9)
                     Click(3, 2)
                     ' The first attempt used 棚, so no block was added.
                     Assert.Equal(1, WTN.jbd.count)
                     Click(5, 2.9)
                     Click(3, 2)
                     With WTN.jbd
                         ' B takes number 2 in slot 1 with the three values entered. xyno holds
                         ' point indexes, so the 3 at each end of the outline below is point 4.
                         Assert.Equal({1, 2}, .no.Take(.count))
                         Assert.Equal("B", .bname(1))
                         Assert.Equal({24.5, 14.5, 25.0}, { .gnm(1, 0), .gnm(1, 1), .gnm(1, 2)})
                         ' The outline starts and ends at its lowest left point, point 4.
                         Assert.Equal({3, 0, 1, 2, 3}, Enumerable.Range(0, .xycount(1)).Select(Function(i) .xyno(1, i)))
                     End With
                     Assert.True(Main().Enabled)

                     ' Block A goes, and with it check point 1's link to it.
                     Page().Btn0204_DelBlock.PerformClick()
                     ' Both clicks are at (5,2), where block A's number sits.
                     Click(5, 2)
                     Click(5, 2)
                     ' A keeps its slot marked -999, and B keeps number 2.
                     Assert.Equal({-999, 2}, WTN.jbd.no.Take(2))
                     Assert.Equal(0, WTN.jkd.bcount(0))
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        ' Checked once the UI work is done: Seen must hold the text of the duplicate-name refusal.
        Assert.Contains(Seen, Function(s) s.Contains("指定したブロック名称は既に他ブロックで設定されています."))
    End Sub

    <Fact>
    Public Sub CheckPointKeepsItsFrictionAndBlocksAndDeletingOneRenumbersTheLaterOnes()
        ' Becomes True when the first OK leaves the dialog undisposed.
        Dim refused As Boolean
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_mu Then Return False
                      ' Text that is no number leaves the dialog open for another entry.
                      DirectCast(f, frm_Jyobu_mu).cmd_mu.Text = "abc"
                      ' An InvalidCastException from the click is caught, but refused then stays
                      ' False and the final assert fails. The dialog must therefore refuse without
                      ' throwing.
                      Try
                          DirectCast(f, frm_Jyobu_mu).Btn_OK.PerformClick()
                          refused = Not f.IsDisposed
                      Catch ex As InvalidCastException
                      End Try
                      DirectCast(f, frm_Jyobu_mu).cmd_mu.Text = "0.6"
                      DirectCast(f, frm_Jyobu_mu).Btn_OK.PerformClick()
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     NewDesignOnThePage()
                     Page().Btn0207_AddKnt.PerformClick()
                     ' Point 1 at (0,3) receives check point 2 in slot 1, with kno 0, point 1's
                     ' index, and mu 0.6.
                     Click(0, 3)
                     Page().Btn0210_PairBlock.PerformClick()
                     ' Picks the check point at (0,3), then block A by its number at (5,2), and
                     ' ends with a right click.
                     Click(0, 3)
                     Click(5, 2)
                     Click(0, 0, MouseButtons.Right)
                     With WTN.jkd
                         Assert.Equal({1, 2}, .no.Take(.count))
                         Assert.Equal({0.6, 0}, { .mu(1), .kno(1)})
                         ' One linked block, whose bno is 0, block A's index.
                         Assert.Equal({1, 0}, { .bcount(1), .bno(1, 0)})
                     End With
                     Assert.True(Main().Enabled)

                     Page().Btn0208_DelKnt.PerformClick()
                     ' (0,1) is point 4, where check point 1 sits. It is marked -999, and the
                     ' later check point drops from 2 to 1.
                     Click(0, 1)
                     Click(0, 1)
                     Assert.Equal({-999, 1}, WTN.jkd.no.Take(WTN.jkd.count))
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        Assert.True(refused)
    End Sub

    <Fact>
    Public Sub TenCheckPointsAreTheMostAndADeletedOneFreesItsPlace()
        Const Full As String = "検討点は最大10点までです"
        ' Seen keeps entries from earlier tests, so refusals are counted against this baseline.
        Dim refusals = Seen.Where(Function(s) s.Contains(Full)).Count()
        Handler = Function(f)
                      If TypeOf f IsNot frm_Jyobu_mu Then Return False
                      DirectCast(f, frm_Jyobu_mu).Btn_OK.PerformClick()
                      Return True
                  End Function
        Try
            OnUi(Sub()
                     NewDesignOnThePage()
                     Page().Btn0207_AddKnt.PerformClick()
                     For i = 1 To 10
                         ' The new design already has check point 1, so nine clicks add points and
                         ' the tenth is refused. That gives a count of 10 and one more refusal.
                         Click(0, 3)
                     Next
                     Assert.Equal(10, WTN.jkd.count)
                     Assert.Equal(refusals + 1, Seen.Where(Function(s) s.Contains(Full)).Count())

                     Page().Btn0208_DelKnt.PerformClick()
                     Click(0, 1)
                     Click(0, 1)
                     Page().Btn0207_AddKnt.PerformClick()
                     Click(0, 3)
                     ' The deleted slot is not reused: the count grows to 11, yet no number goes
                     ' above 10.
                     Assert.Equal(11, WTN.jkd.count)
                     Assert.Equal(10, WTN.jkd.no.Take(WTN.jkd.count).Max())
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        ' No refusal beyond the one from the tenth click.
        Assert.Equal(refusals + 1, Seen.Where(Function(s) s.Contains(Full)).Count())
    End Sub

    ''' <summary>Leaving zoom, by a right click or by another command, lets its button be taken again.</summary>
    <Fact>
    Public Sub ZoomButtonComesUpWhenZoomIsLeft()
        OnUi(Sub()
                 NewDesignOnThePage()
                 ' Checking the option enters zoom, and a right click must uncheck it.
                 Page().Opt_gm0200.Checked = True
                 Click(0, 0, MouseButtons.Right)
                 Assert.False(Page().Opt_gm0200.Checked)
                 Page().Opt_gm0200.Checked = True
                 Assert.StartsWith("拡大領域の", Page().stb1.Text)

                 ' Starting another command also unchecks zoom and replaces the status prompt.
                 Page().Btn0201_AddLine.PerformClick()
                 Assert.False(Page().Opt_gm0200.Checked)
                 Assert.StartsWith("追加する線分の", Page().stb1.Text)
             End Sub)
    End Sub

    ''' <summary>
    ''' A layer top of 2.005 is no whole number of the 0.01 steps that trace the layer's edge;
    ''' each case of the schematic is drawn, each within the time limit.
    ''' </summary>
    <Fact>
    Public Sub SchematicDrawsEachCaseWithALayerTopOffTheTraceSteps()
        Dim cases As New List(Of Integer)
        ' Wrapped in Task.Run so the wait below is bounded. If drawing never returns, Wait gives
        ' False after 60 s and the test fails instead of hanging.
        Dim drawing = Task.Run(Sub()
                                   OnUi(Sub()
                                            Main().MenuItem_New.PerformClick()
                                            Main().Tool_Bt07.Checked = True
                                            ' Cell (0,0) of the soil grid holds the first layer's
                                            ' top.
                                            Global.SOLLAZA.My.MyProject.Forms.FrmM_DosJkn.GridofSdos(0, 0).Value = "2.005"
                                            Main().Tool_Bt10.Checked = True
                                            ' The case number is recorded before and after
                                            ' Btn0903_Jyosai moves to the next case.
                                            cases.Add(JYO_JSN_SW)
                                            Global.SOLLAZA.My.MyProject.Forms.FrmM_MskDat.Btn0903_Jyosai.PerformClick()
                                            cases.Add(JYO_JSN_SW)
                                        End Sub)
                               End Sub)
        Assert.True(drawing.Wait(60000), "the schematic did not finish drawing")
        ' The stored top keeps 2.005 rather than the two-decimal display value.
        Assert.Equal(2.005, OnUi(Function() WTN.sds.lv(0)))
        Assert.Equal({0, 1}, cases)
    End Sub

    ''' <summary>With 漁港基準 and 許容応力度法, 常時 and 津波時 chosen and 地震時 not, 上載荷重切替 goes 常時, 津波時, 常時.</summary>
    <Fact>
    Public Sub LoadCaseButtonStepsOverAnAbsentCase()
        Dim cases = OnUi(Function()
                             Main().MenuItem_New.PerformClick()
                             Main().Rbt_gm0002.Checked = True
                             Main().Rbt_gm0003.Checked = True
                             Main().Chk_gm0001.Checked = False
                             Main().Chk_gm0002.Checked = True
                             Main().Tool_Bt10.Checked = True
                             Dim shown As New List(Of Integer) From {JYO_JSN_SW}
                             For i = 1 To 2
                                 Global.SOLLAZA.My.MyProject.Forms.FrmM_MskDat.Btn0903_Jyosai.PerformClick()
                                 shown.Add(JYO_JSN_SW)
                             Next
                             Return shown
                         End Function)
        ' From 0 the button skips the absent case 1 and goes to 2, then wraps back to 0.
        Assert.Equal({0, 2, 0}, cases)
    End Sub

    ''' <summary>A soil that only the pile sections hold takes one colour in every section, whatever its layer.</summary>
    <Fact>
    Public Sub PileSectionsShareTheColourOfASoilOnlyTheyHold()
        Dim colours = OnUi(Function()
                               Main().MenuItem_New.PerformClick()
                               Main().Tool_Bt07.Checked = True
                               Dim soils = Global.SOLLAZA.My.MyProject.Forms.FrmM_DosJkn
                               soils.Chk_gm0700.Checked = True
                               For Each s In {0, 1}
                                   ' Each of the two sections chosen by Cmb_gm0700 gets 粘性土 and 20
                                   ' in row 1.
                                   soils.Cmb_gm0700.SelectedIndex = s
                                   soils.GridofKdos(1, 1).Value = "粘性土"
                                   soils.GridofKdos(2, 1).Value = "20"
                               Next
                               Main().Tool_Bt10.Checked = True
                               Global.SOLLAZA.My.MyProject.Forms.FrmM_MskDat.Btn0904_Doshitsu.PerformClick()
                               ' Layer 1 of tds(0) and tds(1), then layer 0 of tds(0) and of sds.
                               Return {WTN.tds(0).BrushNum(1), WTN.tds(1).BrushNum(1), WTN.tds(0).BrushNum(0), WTN.sds.BrushNum(0)}
                           End Function)
        Assert.Equal(colours(0), colours(1))
        ' Layer 0 of tds(0) takes the main soil's colour, while the soil held only by the pile
        ' sections takes a different one.
        Assert.Equal(colours(2), colours(3))
        Assert.NotEqual(colours(0), colours(3))
    End Sub

    Private Shared Function Pixels(img As Image) As Color()
        Dim bm = DirectCast(img, Bitmap)
        ' Samples every third pixel from the top-left: a 300 by 200 image gives 100 by 66, that is
        ' 6,600 colours. Changes that fall only between samples go unseen, and an image that is
        ' not a Bitmap fails the DirectCast.
        Return (From y In Enumerable.Range(0, bm.Height \ 3) From x In Enumerable.Range(0, bm.Width \ 3) Select bm.GetPixel(x * 3, y * 3)).ToArray()
    End Function

    <Fact>
    Public Sub ArbitraryPressureDiagramFollowsEachEditOfItsBands()
        OnUi(Sub()
                 Main().MenuItem_New.PerformClick()
                 Main().Tool_Bt11.Checked = True
                 ' The first page: sheet pile, active side, persistent case.
                 Dim tabs = Global.SOLLAZA.My.MyProject.Forms.FrmM_NinDos.Tab_C011
                 ' Controls.Find searches all child controls, and taking (0) throws when the name
                 ' is absent.
                 Dim g = DirectCast(tabs.Controls.Find("GridofDList", True)(0), DataGridView)
                 Dim pic = DirectCast(tabs.Controls.Find("Pic_gm0500", True)(0), PictureBox)
                 DirectCast(tabs.Controls.Find("Opt_gm051", True)(0), RadioButton).Checked = True
                 DirectCast(tabs.Controls.Find("Btn_gm0400", True)(0), Button).PerformClick()
                 ' Two bands: 1.00 to -7.50 and -7.50 to -15.00.
                 Assert.Equal({"1.00", "-7.50", "-7.50", "-15.00"}, {g(0, 0).Value, g(1, 0).Value, g(0, 1).Value, g(1, 1).Value})
                 Dim before = Pixels(pic.Image)

                 ' Columns 2 and 3 of band 1 get 20 and 30 through the editing control, as if
                 ' typed.
                 For Each c In {2, 3}
                     g.CurrentCell = g(c, 0)
                     g.BeginEdit(True)
                     g.EditingControl.Text = CStr(10 * c)
                     g.EndEdit()
                 Next
                 ' Column 3 shows three decimals, and the picture is redrawn.
                 Assert.Equal("30.000", g(3, 0).Value)
                 Assert.NotEqual(before, Pixels(pic.Image))

                 ' Clearing column 3 directly, with column 2 still at 20, restores the first
                 ' drawing at every sampled point.
                 g(3, 0).Value = ""
                 Assert.Equal(before, Pixels(pic.Image))
             End Sub)
    End Sub
End Class
