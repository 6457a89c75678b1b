''' <summary>
''' Soil data (ASSoilData) dropped on a 土質条件 grid, raised through the grid's own drop handling as a
''' drop from another program arrives: DragEnter, then DragDrop only when DragEnter let it in.
''' </summary>
Public Class SoilDropTests

    <Fact>
    Public Sub SoilDataDroppedOnTheActiveSideGridFillsTheGridAndTheDesign()
        Dim ds As New SoilDataset
        ds.Samples.Add(New SoilSample With {.ElevationTop = "2.5", .SoilType = "砂", .FrictionAngle = "30", .UnitWeight_Wet = "18", .UnitWeight_Saturated = "20"})
        ds.Samples.Add(New SoilSample With {.ElevationTop = "-6", .SoilType = "粘土", .Cohesion_Co = "25", .Cohesion_Gradient_K = "1.5", .UnitWeight_Wet = "16", .UnitWeight_Saturated = "17"})
        ' Sand and gravel both show as 砂質土 with mdsFlag 0, and clay shows as 粘性土 with 1. This
        ' sample's Kh text becomes ksw 2 and "k=1500N" on the grid, and its side friction text,
        ' written here with 〇, becomes fsw 1 and shows as 支○負×.
        ds.Samples.Add(New SoilSample With {.ElevationTop = "-14", .SoilType = "礫", .FrictionAngle = "35", .UnitWeight_Wet = "19", .UnitWeight_Saturated = "21",
                                            .Kh_CalcMethod = "Kh = 1500・N", .SideFriction = "支〇負×", .Nvalue = "30"})
        Dim data As New ASSoilData
        data.Datasets.Add(ds)

        OnUi(Sub()
                 Dim grid = Global.SOLLAZA.My.MyProject.Forms.FrmM_DosJkn.GridofSdos
                 ' Control implements IDropTarget explicitly, so the cast lets the test call
                 ' OnDragEnter and OnDragDrop, which run the grid's own DragEnter and DragDrop
                 ' handling.
                 Dim target As IDropTarget = grid
                 Dim obj As New DataObject(data)
                 ' The source allows Copy or Move and the effect starts at None. The grid's
                 ' DragEnter has to choose Copy, and the drop below is handed that choice.
                 Dim enter As New DragEventArgs(obj, 0, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
                 target.OnDragEnter(enter)
                 Assert.Equal(DragDropEffects.Copy, enter.Effect)
                 target.OnDragDrop(New DragEventArgs(obj, 0, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, enter.Effect))

                 With WTN.sds
                     Assert.Equal(3, .count)
                     Assert.Equal({2.5, -6.0, -14.0}, .lv.Take(3))
                     Assert.Equal({0, 1, 0}, .mdsFlag.Take(3))
                     Assert.Equal({18.0, 16.0, 19.0}, .sgnm.Take(3))
                     Assert.Equal({20.0, 17.0, 21.0}, .hgnm.Take(3))
                     Assert.Equal(25.0, .c0(1))
                     Assert.Equal(1.5, .ck(1))
                     Assert.Equal(2, .ksw(2))
                     Assert.Equal(1, .fsw(2))
                     Assert.Equal(30.0, .Nt(2))
                 End With
                 ' Wet weight in column 2, saturated in column 3.
                 Dim cells = Function(i As Integer, cols As Integer()) String.Join("|", cols.Select(Function(c) CStr(grid.Rows(i).Cells(c).Value)))
                 ' Column formats: elevation has two decimals, weights and cohesion three,
                 ' friction angle and N one. Columns 5 and 6 hold cohesion, 7 side friction, 8 the
                 ' Kh method and 9 N.
                 Assert.Equal("2.50|砂質土|18.000|20.000|30.0", cells(0, {0, 1, 2, 3, 4}))
                 Assert.Equal("-6.00|粘性土|16.000|17.000|25.000|1.500", cells(1, {0, 1, 2, 3, 5, 6}))
                 Assert.Equal("-14.00|砂質土|19.000|21.000|35.0|支○負×|k=1500N|30.0", cells(2, {0, 1, 2, 3, 4, 7, 8, 9}))
             End Sub)
    End Sub
End Class
