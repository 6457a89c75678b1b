' Makes every control below a given parent accept a dropped file and opens that file through
' frmMain. DragEnter shows a copy cursor only for a single path that File_Open_Check accepts with
' 0, and DragDrop repeats that test before asking about unsaved changes and opening.
Option Explicit On
Module Custom_DragEvent
    ''' <summary>
    ''' Recurses through all descendants but not parent itself; each call adds the handlers again,
    ''' so a second call on the same tree would run them twice.
    ''' </summary>
    Public Sub AddHandlerToDragEvent(parent As Control)
        For Each ctrl As Control In parent.Controls
            'AllowDropプロパティをTrueにする必要あり
            ctrl.AllowDrop = True
            'イベントハンドラの追加
            AddHandler ctrl.DragEnter, New DragEventHandler(AddressOf Control_DragEnter)
            AddHandler ctrl.DragDrop, New DragEventHandler(AddressOf Control_DragDrop)
            If (ctrl.HasChildren) Then
                AddHandlerToDragEvent(ctrl)
            End If
        Next
    End Sub
    Private Sub Control_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim strings As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            ' Only a single dropped path is ever considered; a multi-file drag is refused outright
            ' rather than filtered.
            If strings.Length = 1 Then
                '1ファイルのみ
                '2018/07/24 ドロップ可能なファイル指定
                If frmMain.File_Open_Check(strings(0)) = 0 Then
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.None
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Control_DragDrop(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim strings As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            If strings.Length = 1 Then
                '1ファイルのみ
                '2018/07/24 ドロップ可能なファイル指定
                If frmMain.File_Open_Check(strings(0)) = 0 Then
                    ' The same checks run again at drop time. As in File_Open, changes are asked
                    ' about only while ORG.DAT exists outside evaluation mode; the file opens only
                    ' if SaveCheck then returns 0.
                    frmMain.ChkWtnData() 'ver1.4.0
                    If Not (Dir$("ORG.DAT") <> "" And SP_MODE <> -1) OrElse SaveCheck(frmMain.OpenFileDialog1.FileName, WTN_New_F) = 0 Then
                        ' The dropped path is what gets opened; the dialog's FileName is only
                        ' passed to SaveCheck.
                        frmMain.File_Open_SetFMenu(strings(0)) '2019/03/04
                    End If
                End If
            End If
        End If
    End Sub
End Module
