' Runs the main window's startup and its File menu: opening a blank document, opening and saving
' files, and running the calculation. The constructor and Load handler set up shared structures,
' make WTN_PATH the current directory, delete leftover work files, read registry settings, run the
' protection check and then load the blank template through File_Open_New. After each load or
' save, Save_FData writes a snapshot to ORG.DAT, ORG_KYT.DAT and ORG_HOS.DAT, and the presence of
' ORG.DAT decides whether the unsaved-changes check runs. The calculation writes its input files
' and then starts six external programs in a fixed order, stopping at the first one that fails.
' Option Compare Text makes every string comparison here case-insensitive, so the extension tests
' match upper-case and lower-case names alike.
Option Compare Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '=========================================================================================
    '   処理：　コンストラクタ
    '=========================================================================================
    Public Sub New()
        ' The base form must be built before InitializeComponent. Set_Control runs after it
        ' because it needs the designer-created controls to exist.
        MyBase.New()
        '
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        '
        InitializeComponent()
        Set_Control()
        WTN_Init()
        ' -1 is the same reset value that File_Open_New and File_Open_SetFMenu give SelPtnB after
        ' loading, so a fresh window starts in the same selection state as a freshly loaded file.
        SelPtnB = -1

    End Sub

    '=========================================================================================
    '   処理：   構造体の初期化
    '=========================================================================================
    Public Sub WTN_Init()
        ' Resets both shared structures together. It is public, so other code can bring them back
        ' to their initial state without recreating the form.
        WTN.Init()
        c_tl.Init()
    End Sub

    '=========================================================================================
    '   処理：   フォームのロード
    '=========================================================================================
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Drag handling is attached here, on Load, for the form itself and for the three
        ' FrmM_DosJkn grids, so it is already active before the first document is shown.
        Custom_DragEvent.AddHandlerToDragEvent(Me)
        ASSoilData_DragEvent.ASPortHandlerToDragEvent(FrmM_DosJkn.GridofSdos)
        ASSoilData_DragEvent.ASPortHandlerToDragEvent(FrmM_DosJkn.GridofJdos)
        ASSoilData_DragEvent.ASPortHandlerToDragEvent(FrmM_DosJkn.GridofKdos)
        g_WebLicense = New AECLicense2.Class1()
        LoadSw = 1
        WTN_DPATH = WTN_PATH & "\DATA"
        ' The drive and the directory must both be switched so that the relative Dir$ and Kill
        ' patterns below act on the program folder. Kill raises an error when nothing matches,
        ' which is why each Kill is guarded by a Dir$ test that returns an empty string when no
        ' file matches.
        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        WTN_New_F = WTN_PATH & "\新規.tn2"

        If Dir$("*.pfa") <> "" Then
            Kill("*.pfa")
        End If
        If Dir$("Z*.pza") <> "" Then
            Kill("Z*.pza")
        End If

        ' The splash is refreshed at once so that it paints during the long load. The Shown
        ' handler disposes of it.
        frmSplash.Show()
        frmSplash.Refresh()
        Call Set_Brush()
        Call Set_Color()

        ' The registry values go into globals before Chk_Protect_Attest runs, because that check
        ' follows immediately and may read them.
        g_UserName = GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense2\wtn_win", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense2\wtn_win", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense2\wtn_win", "PKEY")
        g_UserPcno = GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")
        ' A network mode of 99 is turned into mode 2 before the protection check, so the check
        ' never sees 99.
        If g_NetMode = 99 Then
            g_NetMode = 2
        End If
        Call Chk_Protect_Attest(Me)
        MenuItem_NewVer.Checked = g_VerCheckFlag
        Call Read_SLIP_SW()

        ' When sw_NDs is 0, item 011 and button 11 are hidden. Items 008 to 010 are relabelled
        ' with the accelerators I, J and K so the visible shortcut letters stay in sequence.
        If sw_NDs = 0 Then
            Tool_Bt11.Visible = False
            MenuItem_Input011.Visible = False
            MenuItem_Input008.Text = "他外力(&I)"
            MenuItem_Input009.Text = "限界状態(&J)"
            MenuItem_Input010.Text = "模式図(&K)"
        End If

        Call GetRecentFile()
        ' RecentFile must already be filled by GetRecentFile. The data folder becomes the folder
        ' of the first recent entry.
        WTN_DPATH = funSrchFilePath(RecentFile(1).Text)
        WTN_DFILE = "無題"
        ' Each array is given indexes 0 to 50, that is, 51 elements.
        ReDim Slno(50)
        ReDim SLsw(50)
        ReDim blk(50)
        Old_Fra = -1
        Flg_Lst_Sw = 0
        Lost_Foucs_sw = 0
        Jmenu_Sw = -1
        DspModeSw = 0
        stb1.Text = ""
        stb2.Text = ""
        frmMainName = "棚式係船岸5 Ver" & SYSTEM_VER & " - "
        Me.Text = frmMainName & "無題"          'タイトルバー

        ' Deleting ORG.DAT here means File_Open_New finds no snapshot and skips the
        ' unsaved-changes prompt at startup. File_Open_New then writes a new ORG.DAT through
        ' Save_FData.
        If Dir$("ORG.DAT") <> "" Then
            Kill("ORG.DAT")
        End If
        Call File_Open_New()
        ' Button 0 is checked only after the blank document has loaded, so its view shows template
        ' data.
        ToolBt(0).Checked = True
    End Sub

    '=========================================================================================
    '   処理：   フォーム表示時
    '=========================================================================================
    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The splash stays up through the whole Load handler and is removed only once the main
        ' window is first displayed.
        frmSplash.Dispose()
    End Sub

#Region " ﾒﾆｭｰｺﾏﾝﾄﾞ   ファイル(&F)"
    '=========================================================================================
    '   処理：   ファイル\新規作成クリック処理
    '=========================================================================================
    '棚式係船岸機能追加File_Open_New
    Private Sub MenuItem_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click
        Call File_Open_New()
    End Sub

    ''' <summary>
    ''' Replaces the current document with the WTN_New_F template. When ORG.DAT exists and SP_MODE
    ''' is not -1, ChkWtnData copies the screen into the structure first, and any nonzero SaveCheck
    ''' result leaves everything unchanged.
    ''' </summary>
    Private Sub File_Open_New()

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        '棚式係船岸機能追加Start
        If (Dir$("ORG.DAT") <> "" And SP_MODE <> -1) Then
            Call ChkWtnData()
            If SaveCheck(OpenFileDialog1.FileName, WTN_New_F) <> 0 Then
                GoTo Event_End
            End If

        End If
        '棚式係船岸機能追加End

        For i As Integer = 0 To 3       ' Add 2017/9/6
            ' Reloads the Taizai data for four entries, indexes 0 to 3, into the matching
            ' Clb_tai04 controls and WTN.Tzi, before the template read below.
            FILE_I_Taizai.Get_Taizai_Data(i, FrmM_TziSgn.Clb_tai04(i), WTN.Tzi)       'Add 2017/9/6
        Next i                          ' Add 2017/9/6

        Call FILE_IO_Hrok.Get_Hroks_Data2(WTN_PATH)      ' Add 2017/11/2
        SelPtnB = -1
        WTN.kui_Init()      '　くい構造体を初期化
        ' The pile structure is cleared just before the template is read, so no pile data from the
        ' previous document survives.
        FILE_I_tn2.OpenFile_TN2(WTN_New_F)
        Open_BKS_File(WTN_PATH & "\BKS.wtBKS")       ' 2020/03/17
        Me.Text = frmMainName & "無題"          'タイトルバー
        ' Pointing the dialog at the template path lets a later SaveCheck, and the untitled test
        ' in File_Save, recognise this as a new document.
        OpenFileDialog1.FileName = WTN_New_F
        WTN_DFILE = "無題"          'Add 2017/8/30   棚式係船岸途中入力用
        Call FILE_IO_Yaita.Get_KoYaita_Data(WTN_PATH)      ' Add  2017/08/04

        Call Set_List_NiniYaita(FrmM_YitSgn.lst_yit)          ' Add 2017/8/4  土留へ用

        ' The snapshot is taken right after loading, so it matches the fresh template. Later
        ' comparisons then report changes only when the user edits something.
        Call Save_FData("ORG.DAT", "ORG_KYT.DAT", "ORG_HOS.DAT")    'Add 2017/9/22

        '土留めデータ用待避ファイルが有れば、削除を行う。待避ファイルを常に対応土留め内容とする為
        '　土留め設計画面$

        If Dir$("NEIRE.TRL") <> "" Then       'ORG.DATは無いからSwitchを追加する必要はないか 2017/9/21
            ' The retaining-wall temporary files (.TRL) and KUIHAN.KEK are deleted so that the
            ' next design screen starts from the current document and not from the previous one.
            Kill("NEIRE.TRL")
        End If
        If Dir$("HIKAE.TRL") <> "" Then       'ORG.DATは無いからSwitchを追加する必要はないか 2017/9/21
            Kill("HIKAE.TRL")
        End If
        If Dir$("KUIHAN.KEK") <> "" Then       'ORG.DATは無いからSwitchを追加する必要はないか 2017/9/21
            Kill("KUIHAN.KEK")
        End If

        ' 1 is passed on to FILE_IO.File_SaveData by the next File_Save, which then sets it back
        ' to 0.
        ZIP_SW = 1    'ZIPして保存

        Call Set_Tool_Bt_Click(0)

Event_End:
    End Sub

    '=========================================================================================
    '   処理：   ファイル\開くクリック処理
    '=========================================================================================
    '＊棚式係船岸機能……　
    '＊棚式係船岸機能……　内部で棚式係船岸上書き内容チェック①が行われている為 他での実施を中止
    '＊棚式係船岸機能……　
    Private Sub MenuItem_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        ' dai_sw 0 makes File_Open show the Open dialog. Any other value uses the name passed in.
        Call File_Open(0, "")      '棚式係船岸機能
    End Sub

    '=========================================================================================
    '   ファイルを開く処理  
    '=========================================================================================
    Public Function File_Open(ByVal dai_sw As Integer, ByVal Fname As String)
        '＊棚式係船岸機能……　 棚式係船岸、ZYTファイル上書きチェックの為に追加
        Dim rtn As Integer

        '棚式係船岸機能追加Stat
        If Dir$("ORG.DAT") <> "" And SP_MODE <> -1 Then
            '起動時ファイル作成不明で上書きに確認は不要
            Call ChkWtnData()
            ' Only a result of 1 stops the open here. File_Open_New, by contrast, stops on any
            ' nonzero result.
            rtn = SaveCheck(OpenFileDialog1.FileName, WTN_New_F)
            If rtn = 1 Then
                Exit Function           ' Modify 2017/9/5
            End If
        End If
        '棚式係船岸機能追加End

        'ポップアップは、開くダイアログボックス
        '開くウインドウを使用して、ファイルされたデータを既定ディレクトリ    【ファイル/ODBC を開く】    データを開く
        CurDir()
        ' From here on, runtime errors in this function do not stop it; execution carries on at
        ' the next statement.
        On Error Resume Next
        OpenFileDialog1.FileName = ""

        Dim SelFile As String
        If dai_sw = 0 Then
            ' ＊棚式係船岸機能……　棚式係船岸、ZYTファイル上書きチェックの為に修正
            With OpenFileDialog1
                .FileName = ""

                ' Which file types the dialog lists depends on sw_NDs.
                .Filter = funGetLoadFilterString(sw_NDs)

                .InitialDirectory = WTN_DPATH
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SelFile = .FileName
                Else
                    SelFile = ""
                    rtn = -1
                    ' A cancelled dialog ends the function before File_Open_SetFMenu, so the
                    ' current document stays loaded.
                    Exit Function
                End If
            End With
        Else
            SelFile = Fname
        End If
        ' Both paths, the dialog and a name passed in, converge here, and all loading happens in
        ' File_Open_SetFMenu.
        Call File_Open_SetFMenu(SelFile)  '棚式係船岸機能

Event_End:
    End Function

    '棚式係船岸機能　棚式係船岸、ZYTファイル上書きチェックの為に追加
    '=========================================================================================
    '   棚式係船岸　ファイル　開く前の内容チェック
    '=========================================================================================
    Public Function File_Open_Check(ByVal StrOpenFileName As String) As Integer
        Dim OpenType As String
        Dim rtn As Integer
        Dim ChkYN As Integer

        ' The last four characters are compared. Four-letter extensions therefore appear without
        ' their dot; for example, "a.tn4k" gives "tn4k" and "a.tnz" gives ".tnz".
        OpenType = Strings.Right(StrOpenFileName, 4)
        ChkYN = 0
        If OpenType = ".tnz" Then
            ChkYN = 1
        ElseIf OpenType = ".tn5" Then
            ChkYN = 1
        ElseIf OpenType = "tn4k" Then
            ChkYN = 1
        ElseIf OpenType = "tn4g" Then
            ChkYN = 1
        ElseIf OpenType = ".tn3" Then
            ChkYN = 1
        ElseIf OpenType = ".tn2" Then
            ChkYN = 1
        ElseIf OpenType = ".wtn" Then
            ChkYN = 1
        End If

        ' Returns 0 for any of the seven recognised suffixes and -1 for anything else, including
        ' names shorter than four characters.
        If ChkYN = 0 Then
            rtn = -1
        Else
            rtn = 0
        End If
        File_Open_Check = rtn
    End Function

    'Add 2020/04/06
    '=========================================================================================
    '   処理：
    '=========================================================================================
    Public Function File_Open_SetFMenu(ByVal StrOpenFileName As String) As Integer
        Dim rtn As Integer
        Dim n As Integer
        Dim CurPath As String        'Add 2017/6/14
        Dim ExtType As String

        CurPath = CurDir()              'Add 2017/6/14
        Try
            Pfname = funSrchFileName(StrOpenFileName)
            WTN_DFILE = Pfname

            WTN_DPATH = funSrchFilePath(StrOpenFileName)
            ' The branches below choose a reader from the same four-character suffix that
            ' File_Open_Check tests.
            ExtType = Strings.Right(StrOpenFileName, 4)
            Call WTN.kui_Init()
            Call FILE_IO_Yaita.Get_KoYaita_Data(WTN_PATH)      ' Add  2017/08/04
            FILE_IO_Hrok.Get_Hroks_Data2(WTN_PATH)      ' Add 2017/11/2

            ' A .tnz file is an archive. The WTN_CPATH folder is deleted first so that no files
            ' from an earlier extraction remain. The archive is then extracted there, and
            ' WTN_Data.txt is read from it with the .tn5 reader.
            If ExtType = ".tnz" Then
                Call DeleteFolder(WTN_CPATH)
                Call Zip_to_File(WTN_PATH, WTN_CPATH, StrOpenFileName)
                Call FILE_IO_Hrok.Get_AddHaraOKS_Data(WTN_CPATH, "ApHsData")      ' Add 2017/11/2
                Call FILE_IO_tn5.OpenFile_TN5(WTN_CPATH & "WTN_Data.txt")
                Call FILE_IO_Yaita.Get_AddYaita_Data(WTN_CPATH, "ApYkData")      ' Add  2017/08/04
                Call Set_List_NiniYaita(FrmM_YitSgn.lst_yit)          ' Add 2017/8/4  土留へ用
                ZIP_SW = 0
            Else
                Call FILE_IO_Hrok.Get_AddHaraOKS_Data(WTN_DPATH, WTN_DFILE)      ' Add 2017/11/2

                'Add 2020/04/13
                NEW_VER_FLG = 0     'Add 2020/04/09
                If ExtType = ".tn5" Then
                    Call FILE_IO_tn5.OpenFile_TN5(StrOpenFileName)
                ElseIf ExtType = "tn4k" Then
                    Call OpenFile_TN4K(StrOpenFileName)
                    Open_BKS_File(WTN_PATH & "\BKS.wtBKS")       ' 2020/03/17
                ElseIf ExtType = "tn4g" Then
                    Call OpenFile_TN4G(StrOpenFileName)
                    Open_BKS_File(WTN_PATH & "\BKS.wtBKS")       ' 2020/03/17
                ElseIf ExtType = ".tn3" Then
                    ' A .tn3 file goes through the TN4K reader.
                    Call OpenFile_TN4K(StrOpenFileName)
                    Open_BKS_File(WTN_PATH & "\BKS.wtBKS")       ' 2020/03/17
                Else
                    ' Any suffix not matched above, including .tn2 and .wtn, is read with the TN2
                    ' reader.
                    Call FILE_I_tn2.OpenFile_TN2(StrOpenFileName)
                    Open_BKS_File(WTN_PATH & "\BKS.wtBKS")       ' 2020/03/17
                End If

                Call FILE_IO_Yaita.Get_AddYaita_Data(WTN_DPATH, WTN_DFILE)      ' Add  2017/08/04
                Call Set_List_NiniYaita(FrmM_YitSgn.lst_yit)          ' Add 2017/8/4  土留へ用
                ZIP_SW = 1
            End If


            If NEW_VER_FLG = 0 Then Me.Text = frmMainName & Pfname          'タイトルバー
            ' A fresh snapshot after loading makes the newly loaded data the baseline for the next
            ' unsaved-changes check.
            Call Save_FData("ORG.DAT", "ORG_KYT.DAT", "ORG_HOS.DAT")
            Call ChDrive(CurPath)        'Add 2017/6/14
            Call ChDir(CurPath)        'Add 2017/6/14

            ' Ver_Sw 1 skips the conversion. Both 0 and 2 run it.
            If Ver_Sw = 0 Or Ver_Sw = 2 Then        'Ver_Sw 1:2020年版　2:2007年版 0:どちらでもない
                WTN.Cnv_SI_Data()       'Add 2017/10/25
            End If

            SelPtnB = -1
            Old_Fra = -1
            Flg_Lst_Sw = 0          '         ------------------Flg_Lst_Sw-----------------
            Lost_Foucs_sw = 0      '        前回のテキストボックスとの関連
            Jmenu_Sw = -1
            DspModeSw = 0
            ' Calls SetTabData for tabs 0 to 10, eleven in all, so every tab shows the new data.
            For n = 0 To 10
                Call SetTabData(n)         'Add 2017/9/22
            Next n

            If ToolBt(0).Checked = True Then
                ' If button 0 is already checked, its handler is called directly. Otherwise only
                ' the check mark is set.
                Call Set_Tool_Bt_Click(0)
            Else
                ToolBt(0).Checked = True
            End If

            '=============
            Call UpdateFileMenu(StrOpenFileName)

            '拡張子の一致を確認する変換 2017/6/21 DAT側も新規に設定するとZip時に除く時一致が無いと拡張子に対しての作業が生じる。
            If ExtType <> ".TNZ" Then
                ' Gives every loaded file a .tnz target with the same folder and name, so a file
                ' opened in an older format is saved as .tnz later. Because comparison is
                ' case-insensitive, .tnz files skip this line.
                OpenFileDialog1.FileName = WTN_DPATH & WTN_DFILE & ".tnz"
            End If
            If Dir$("NEIRE.TRL") <> "" Then   ' Add 2017/9/5
                Kill("NEIRE.TRL")
            End If
            If Dir$("HIKAE.TRL") <> "" Then   ' Add 2017/9/5
                Kill("HIKAE.TRL")
            End If
            If Dir$("KUIHAN.KEK") <> "" Then   ' Add 2017/9/5
                Kill("KUIHAN.KEK")
            End If

        Catch ex As Exception
            ' Any exception inside the Try, even after the structures have been partly filled,
            ' leaves the window titled "無題" and returns -1. It returns 0 on success.
            MsgBox("ファイルを開けませんでした。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, frmMainName & StrOpenFileName)
            WTN_DFILE = "無題"
            Me.Text = frmMainName & "無題"          'タイトルバー
            rtn = -1
            GoTo Event_End
        End Try
        rtn = 0
Event_End:
        File_Open_SetFMenu = rtn
    End Function

    '=========================================================================================
    '   処理：   ファイルを保存\デフォルトクリック処理
    '
    '   戻り値： 0   ---   保存作業実行
    '            1   ---   ただ、"初期化"にタイトルがある
    '=========================================================================================
    Private Sub MenuItem_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click

        Call File_Save()
    End Sub
    Public Function File_Save() As Integer
        Dim rtn As Integer
        Dim WTN_DFILE_ZIP As String
        ' The save target is always the current folder and name with a .tnz extension, whatever
        ' format the file was opened from.
        WTN_DFILE_ZIP = WTN_DPATH & WTN_DFILE & ".tnz"

        Call ChkWtnData()       'Memory⇒構造体

        ' An untitled document, or one still pointing at the template, goes to Save As and returns
        ' 1. Otherwise the file is written in place and 0 is returned.
        If WTN_DFILE_ZIP = WTN_New_F Or WTN_DFILE = "無題" Then     'Modify 2020/04/13
            File_SaveAs()                           '    2017/8/31 変更
            rtn = 1
        Else
            FILE_IO.File_SaveData(WTN_DFILE_ZIP, 1, ZIP_SW)   '   2017/9/5
            ' After the first write, later saves pass 0 here, until another open or a new document
            ' sets it back to 1.
            ZIP_SW = 0
            Call Save_FData("ORG.DAT", "ORG_KYT.DAT", "ORG_HOS.DAT")  'Add 2017/9/22
            ' The snapshot is refreshed and the change flag cleared, so the document counts as
            ' unchanged until it is edited again.
            Add_Data_Chk_Sw = 0
            rtn = 0
        End If
        File_Save = rtn
    End Function

    '=========================================================================================
    '   処理：   ファイルに名前を付けて保存\デフォルトクリック処理
    '=========================================================================================
    Private Sub MenuItem_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_SaveAs.Click

        Call File_SaveAs()
    End Sub

    '=========================================================================================
    '   処理：   ファイルに名前を付けて保存\デフォルト処理
    '=========================================================================================
    Public Sub File_SaveAs()

        Dim wk As String

        Call ChkWtnData()                            'Memory⇒構造体
        With SaveFileDialog1
            .AddExtension = True
            .FileName = WTN_DFILE                     'Modify 2017/8/31
            .Filter = "棚式係船岸５ (*.tnz)|*.tnz"
            .InitialDirectory = WTN_DPATH
            ' The dialog's own overwrite prompt is turned off because the loop below asks its own
            ' question.
            .OverwritePrompt = False     'TRUEの場合：すでに存在するファイルに同じ名前を付けて保存すると、上書き確認のダイアログボックスが表示される
            .DefaultExt = ".tnz"          'Add 2020/03/27
        End With

        Do
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then           'ダイアログ..ファイル表示
                wk = SaveFileDialog1.FileName
            Else
                ' On cancel, the dialog is pointed back at the current document and nothing is
                ' saved.
                SaveFileDialog1.InitialDirectory = WTN_DPATH
                SaveFileDialog1.FileName = WTN_DPATH & WTN_DFILE & ".tnz"       'Modify 2020/04/13
                GoTo End_process
            End If

            ' A name that does not exist yet ends the loop at once and is saved without asking.
            If Dir$(SaveFileDialog1.FileName) = "" Then
                Exit Do
            End If

            wk = funSrchFileName(SaveFileDialog1.FileName) & ".tnz"      'Modify 2017/8/31

            ' Cancel stops without saving, and the vbYes result accepts the overwrite. Any other
            ' answer reopens the dialog in the chosen folder with the chosen name.
            Select Case CInt(AS_MSG_BOX.AS_MSG("既存の " & wk & " に上書きしますか？", vbQuestion + vbOKCancel + vbCritical + vbAbortRetryIgnore, "名前を付けて保存", Nothing))
                Case vbCancel
                    GoTo End_process

                Case vbYes
                    Exit Do

            End Select

            SaveFileDialog1.InitialDirectory = funSrchFilePath(SaveFileDialog1.FileName)
            SaveFileDialog1.FileName = wk
        Loop

        Pfname = funSrchFileName(SaveFileDialog1.FileName)         ' Added 2017/8/23
        Me.Text = frmMainName & Pfname          'タイトルバー
        WTN_DFILE = Pfname                      'Add 2017/8/31
        WTN_DPATH = funSrchFilePath(SaveFileDialog1.FileName)      ' Added 2017/8/30
        ' Save As always passes 1 as the last argument, whatever ZIP_SW holds.
        Call FILE_IO.File_SaveData(SaveFileDialog1.FileName, 1, 1)
        Call Save_FData("ORG.DAT", "ORG_KYT.DAT", "ORG_HOS.DAT")  'Add 2017/9/22
        Add_Data_Chk_Sw = 0

End_process:

    End Sub


    '=========================================================================================
    '   処理：   ファイル\印刷\定型計算書クリック処理
    '=========================================================================================
    Private Sub MenuItem_RunCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RunCal.Click, ToolStripButton4.Click

        Dim oc2 As Integer

        Call ChDrive(WTN_PATH)
        Call ChDir(WTN_PATH)

        ' The calculation does not run while funSaveDataCheck reports a nonzero result for the
        ' data.
        If funSaveDataCheck() <> 0 Then             ' Add 2017/9/5
            GoTo End_Proc       'データファイルに変化がある時は実行不能
        End If                  ' Add 2017/9/5

        Call Chk_Protect_Attest()
        ' A negative SP_MODE after the protection check stops the run before any file is deleted
        ' or written.
        If SP_MODE < 0 Then       ' Add 2017/6/1
            Exit Sub
        End If

        ' Output files from the previous run are deleted so that stale results cannot be shown
        ' when a program in this run fails.
        If Dir$("*.pfm") <> "" Then                 ' Add 2017/7/23
            Kill("*.pfm")                           ' Add 2017/7/23
        End If

        If Dir$("*.pdt") <> "" Then                 ' Add 2017/7/23
            Kill("*.pdt")                           ' Add 2017/7/23
        End If

        If Dir$("*.pzk") <> "" Then                 ' Add 2017/7/23
            Kill("*.pzk")                           ' Add 2017/7/23
        End If

        If Dir$("*.PDT") <> "" Then
            Kill("*.PDT")
        End If

        '土留めデータ用待避ファイルが有れば、削除を行う。待避ファイルを常に対応土留め内容とする為
        '　土留め設計画面$
        If Dir$("NEIRE.TRL") <> "" Then       'ORG.DATは無いからSwitchを追加する必要はないか 2017/9/21
            Kill("NEIRE.TRL")
        End If
        If Dir$("HIKAE.TRL") <> "" Then       'ORG.DATは無いからSwitchを追加する必要はないか 2017/9/21
            Kill("HIKAE.TRL")
        End If
        If Dir$("KUIHAN.KEK") <> "" Then       'ORG.DATは無いからSwitchを追加する必要はないか 2017/9/21
            Kill("KUIHAN.KEK")
        End If

        ' The screen is copied into the structure first, so Chk_Data validates the current values;
        ' on failure the error form is shown instead of calculating.
        Call ChkWtnData()                                '   Memory を Datに移動する前のチェック
        If Chk_Data() <> 0 Then
            frmError.ShowDialog()      ' Modify 2017/9/14
            GoTo End_Proc       ' Add 2017/7/4
        End If

        ' The .BAK files hold the input as it was when the calculation started, written before
        ' SaveCheck can end the run.
        Call Save_FData("INPDATA.BAK", "EDT_KYT.BAK", "EDT_HOS.BAK")          'Add & Modify 2017/5/25

        If SaveCheck(OpenFileDialog1.FileName, WTN_New_F) <> 0 Then
            GoTo End_Proc
        End If

        ' These three files, together with CAL_DATA.INF and CAL_DFP.DAT below, are the input files
        ' the external programs are started with.
        Call Save_FData("CAL_FILE.DAT", "KOUYAITA.APD", "HARAOKS.APD")

        Call Save_Cal_Datainf("CAL_DATA.INF", Pfname)     'Add 2017/9/5  ファイル名の入力不足のため、実行不能となる現象発生の為
        Call Save_Cal_Depinf("CAL_DFP.DAT")               'Add 2017/11/21
        Dim p As Diagnostics.Process

        ' c_case(2) is forced to 0 only for Put_Cal and restored straight afterwards, so the
        ' document keeps its own value. For example, skijun 2, ktcase 1 and calsw 3 give 0 through
        ' the third test alone.
        oc2 = WTN.jk.c_case(2)      '　オープン方式を待避する
        If WTN.jk.skijun <> 2 Then
            WTN.jk.c_case(2) = 0            'Add 2017/4/3
        End If
        If WTN.jk.ktcase = 2 Then     'Add 2017/9/11
            WTN.jk.c_case(2) = 0      'Add 2017/9/11
        End If
        If WTN.cl.yt.calsw = 3 Then     'Add 2020/12/14
            WTN.jk.c_case(2) = 0        'Add 2020/12/14
        End If

        Call Put_Cal()
        WTN.jk.c_case(2) = oc2
        Call Save_MF_POS(Me)        'Add 2017/11/13     MF_CAL.DATに待避する。

        ' The form is disabled while the external programs run, and every exit path below enables
        ' it again.
        Me.Enabled = False

        'CHKSEK実行
        Chk_Save_File("CHKSEK開始")       'Add 2020/04/23
        ' Six programs run one after another: CHKSEK, CALZYT, CALGKN, PRNZYT, PRNGKN and TRLPRN.
        ' Each must exit with code 0 before the next starts. A nonzero code ends the run with no
        ' results window, and Chk_Save_File writes no end marker for that program.
        p = Diagnostics.Process.Start("CHKSEK.EXE")
        p.WaitForExit()

        If p.ExitCode = 0 Then

            p.Close()
            p.Dispose()
        Else
            p.Close()
            p.Dispose()
            Me.Enabled = True
            GoTo End_Proc
        End If
        Chk_Save_File("CHKSEK終了")       'Add 2020/04/23


        Chk_Save_File("CALZYT開始")       'Add 2020/04/23
        p = Diagnostics.Process.Start("CALZYT.EXE")
        p.WaitForExit()

        If p.ExitCode = 0 Then

            p.Close()
            p.Dispose()
        Else
            p.Close()
            p.Dispose()
            Me.Enabled = True
            GoTo End_Proc
        End If
        Chk_Save_File("CALZYT終了")       'Add 2020/04/23

        'Add 2020/04/28
        Chk_Save_File("CALGKN開始")       'Add 2020/04/23
        p = Diagnostics.Process.Start("CALGKN.EXE")
        p.WaitForExit()

        If p.ExitCode = 0 Then

            p.Close()
            p.Dispose()
        Else
            p.Close()
            p.Dispose()
            Me.Enabled = True
            GoTo End_Proc
        End If
        Chk_Save_File("CALGKN終了")       'Add 2020/04/23


        Chk_Save_File("PRNZYT開始")       'Add 2020/04/23
        p = Diagnostics.Process.Start("PRNZYT.EXE")
        p.WaitForExit()

        If p.ExitCode = 0 Then
            Chk_Save_File("PRNZYT計算－正常終了")       'Add 2020/04/23
            p.Close()
            p.Dispose()
        Else
            Chk_Save_File("PRNZYT計算－異常終了")       'Add 2020/04/23
            p.Close()
            p.Dispose()
            Me.Enabled = True
            GoTo End_Proc
        End If
        Chk_Save_File("PRNZYT終了")       'Add 2020/04/23


        Chk_Save_File("PRNGKN開始")       'Add 2020/04/23
        p = Diagnostics.Process.Start("PRNGKN.EXE")
        p.WaitForExit()

        If p.ExitCode = 0 Then

            p.Close()
            p.Dispose()
        Else
            p.Close()
            p.Dispose()
            Me.Enabled = True
            GoTo End_Proc
        End If
        Chk_Save_File("PRNGKN終了")       'Add 2020/04/23


        Chk_Save_File("TRLPRN開始")       'Add 2020/04/23
        p = Diagnostics.Process.Start("TRLPRN.EXE")
        p.WaitForExit()

        If p.ExitCode = 0 Then

            p.Close()
            p.Dispose()
        Else
            p.Close()
            p.Dispose()
            Me.Enabled = True
            GoTo End_Proc
        End If
        Chk_Save_File("TRLPRN終了")       'Add 2020/04/23

        ' The form is enabled and brought forward before the modal results window opens over it.
        Me.Enabled = True
        Me.Activate()

        frmRslt.ShowDialog()      ' Modify 2017/9/14

End_Proc:
    End Sub

    '=========================================================================================
    '   処理：   ファイル\印刷\結果を見る
    '=========================================================================================
    Private Sub MenuItem_RunDsp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RunDsp.Click
        ' Deletes the .sik files in the program folder before the results window opens.
        Call Run_WSTFileCreate()
        frmRslt.ShowDialog()            ' Modify 2017/9/14

    End Sub
    '=========================================================================================
    '   処理：   WSTファイル作成          ';------AM--2017/9/14
    '=========================================================================================

    Public Sub Run_WSTFileCreate()

        Call ChDrive(WTN_PATH)
        Call ChDir(WTN_PATH)

        If Dir$("*.sik") <> "" Then
            Kill("*.sik")
        End If

    End Sub
#End Region

End Class
