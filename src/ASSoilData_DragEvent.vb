Option Explicit On
Module ASSoilData_DragEvent
    ''' <summary>
    ''' Lets a soil grid take a drop of soil data (ASSoilData) and load it through
    ''' FrmM_DosJkn.Set_Grid_Dos_Data. frmMain_Load calls this after Custom_DragEvent has put its
    ''' file handlers on the same grid, so these handlers run after those.
    ''' </summary>
    Public Sub ASPortHandlerToDragEvent(grid As AEC_GRID)
        grid.AllowDrop = True
        AddHandler grid.DragEnter, New DragEventHandler(AddressOf Grid_DragEnter)
        AddHandler grid.DragDrop, New DragEventHandler(AddressOf Grid_DragDrop)
    End Sub
    Private Sub Grid_DragEnter(sender As Object, e As DragEventArgs)
        ' Custom_DragEvent has just refused anything that is not a file; soil data gets the copy
        ' cursor here. A file keeps the effect given there.
        If e.Data.GetDataPresent(GetType(ASSoilData)) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    Private Sub Grid_DragDrop(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(GetType(ASSoilData)) Then
            FrmM_DosJkn.Set_Grid_Dos_Data(CType(sender, AEC_GRID), CType(e.Data.GetData(GetType(ASSoilData)), ASSoilData))
        End If
    End Sub
End Module
