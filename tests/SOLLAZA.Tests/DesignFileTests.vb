Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices

''' <summary>
''' Design files: saving as .tnz, opening every kind, and the readers' version rules. The samples in
''' DesignFiles/ are small hand-made files in the readers' layout (one design: 工事名, two soil
''' layers, two piles, four superstructure points; sample.hos beside them holds two added wales).
''' Every design opened or saved joins the recent-file list, which is put back after each test.
''' </summary>
Public Class DesignFileTests
    Inherits RecentFilesKept

    Private Shared Function Samples(<CallerFilePath> Optional here As String = "") As String
        Return Path.Combine(Path.GetDirectoryName(here), "DesignFiles")
    End Function

    ''' <summary>A fresh data folder holding a copy of the samples; the result ends with "/".</summary>
    Private Shared Function Folder() As String
        Dim d = Path.Combine(Path.GetTempPath(), "sollaza-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        For Each f In Directory.GetFiles(Samples())
            File.Copy(f, Path.Combine(d, Path.GetFileName(f)))
        Next
        Return d & "/"
    End Function

    Private Shared ReadOnly Property Main As frmMain
        Get
            Return Global.SOLLAZA.My.MyProject.Forms.frmMain
        End Get
    End Property

    Private Shared ReadOnly Property SJis As Text.Encoding
        Get
            Return Text.Encoding.GetEncoding("shift_jis")
        End Get
    End Property

    ''' <summary>Rewrites the first line of a design file (its version header).</summary>
    Private Shared Sub SetFirstLine(file As String, line As String)
        Dim lines = IO.File.ReadAllLines(file, SJis)
        lines(0) = line
        IO.File.WriteAllLines(file, lines, SJis)
    End Sub

    ''' <summary>The files a .tnz holds, unpacked by the program, name and text one after another.</summary>
    Private Shared Function Entries(tnz As String) As String
        Dim dir = tnz & ".d/"
        Directory.CreateDirectory(dir)
        FILE_IO_tn5.Zip_to_File(WTN_PATH, dir, tnz)
        Return String.Concat(Directory.GetFiles(dir).OrderBy(Function(f) f).Select(Function(f) "== " & Path.GetFileName(f) & vbLf & File.ReadAllText(f, SJis)))
    End Function

    Private Shared Function AddedWales() As Integer()
        Return Enumerable.Range(1, WTN.Hrs.count).Where(Function(i) WTN.Hrs.dsw(i) = 1).Select(Function(i) WTN.Hrs.no(i)).ToArray()
    End Function

    Private Shared Sub AssertSampleDesign()
        Assert.Equal("サンプル棚式係船岸", WTN.jk.gname)
        Assert.Equal(2, WTN.sds.count)
        Assert.Equal(-10.0, WTN.sds.lv(1))
        Assert.Equal(35.0, WTN.sds.mfai(1))
        Assert.Equal(2, WTN.kzh.count)
        Assert.Equal(8.0, WTN.kzh.kyori(1))
        Assert.Equal(4, WTN.jzd.count)
        Assert.Equal({12.0, 1.5}, {WTN.jzd.xx(2), WTN.jzd.yy(2)})
        Assert.Equal({1, 2}, AddedWales())
    End Sub

    <Fact>
    Public Sub DesignSavedAsTnzOpensWithTheSameValuesAndSavesToTheSameFile()
        Dim d = Folder()
        OnUi(Sub()
                 Assert.Equal(0, Main.File_Open_SetFMenu(d & "sample.tn4g"))
                 Main.ChkWtnData()
                 FILE_IO.File_SaveData(d & "plan.tnz", 1, 0)
                 Main.MenuItem_New.PerformClick()

                 Assert.Equal(0, Main.File_Open_SetFMenu(d & "plan.tnz"))
                 AssertSampleDesign()
                 Main.ChkWtnData()
                 FILE_IO.File_SaveData(d & "again.tnz", 1, 0)
             End Sub)
        Assert.Equal(Entries(d & "plan.tnz"), Entries(d & "again.tnz"))
        Assert.Equal({CStr(Get_Sysver.SYS_VER_NUM), "サンプル棚式係船岸"}, File.ReadAllLines(d & "plan.tnz.d/WTN_Data.txt", SJis).Take(2))
    End Sub

    <Fact>
    Public Sub Tn5WithItsHosAndKytBesideItOpens()
        Dim d = Folder()
        OnUi(Sub()
                 Main.File_Open_SetFMenu(d & "sample.tn4g")
                 ' An added sheet pile, numbered as the 追加矢板 list numbers them.
                 With WTN.Nya
                     .nm(.count) = "追加矢板１" : .no(.count) = 1 : .dsw(.count) = 1 : .ii(.count) = 38600 : .ZZ(.count) = 2270
                     .count += 1
                 End With
                 Main.Save_FData(d & "plan.tn5", d & "plan.KYT", d & "plan.hos")
                 Main.MenuItem_New.PerformClick()

                 Assert.Equal(0, Main.File_Open_SetFMenu(d & "plan.tn5"))
                 AssertSampleDesign()
                 Assert.Contains("追加矢板１", WTN.Nya.nm.Take(WTN.Nya.count))
                 Assert.EndsWith("plan", Main.Text)

                 ' Without its .hos the open stops part way; the design is untitled, so that no
                 ' save goes to the file's name.
                 File.Delete(d & "plan.hos")
                 Assert.Equal(-1, Main.File_Open_SetFMenu(d & "plan.tn5"))
                 Assert.EndsWith("無題", Main.Text)
             End Sub)
        Assert.Contains(Seen, Function(s) s.Contains(d & "plan.tn5") AndAlso s.Contains("ファイルを開けませんでした。"))
    End Sub

    <Theory>
    <InlineData("sample.tn4g", 10, 11005.0F)>
    <InlineData("sample.tn4k", 10, 11003.0F)>
    <InlineData("sample.tn3", 8, 10000.0F)>
    <InlineData("sample.tn2", 10, 10000.0F)>
    Public Sub OlderKindOpensInTheLayoutItsHeaderNames(name As String, verSw As Integer, sysVer As Single)
        Dim d = Folder()
        OnUi(Sub()
                 Assert.Equal(0, Main.File_Open_SetFMenu(d & name))
                 AssertSampleDesign()
                 Assert.Equal(verSw, Ver_Sw)
                 Assert.Equal(sysVer, Get_Sysver.CHK_SYS_VER)
                 ' The last value of the file: every line before it was read in its layout.
                 Assert.Equal(1, WTN.sds.sw_Tosht)
                 Assert.Equal(0, Add_Data_Chk_Sw)
             End Sub)
    End Sub

    ''' <summary>
    ''' Above 11001 the 上載荷重 line holds sw_kui_josai (the sample's is 0; older files get 1); above
    ''' 11004 the pile soil groups are 30, else 10, so at 11004 the last two lines read are group
    ''' counts (0) instead of the sample's sw_Tosht 1.
    ''' </summary>
    <Theory>
    <InlineData(11005, 0, 1)>
    <InlineData(11004, 0, 0)>
    <InlineData(11001, 1, 0)>
    Public Sub Tn4gReadsByTheSystemVersionInItsHeader(sysVer As Integer, josai As Integer, tosht As Integer)
        Dim d = Folder()
        OnUi(Sub()
                 SetFirstLine(d & "sample.tn4g", sysVer & ",10")
                 Assert.Equal(0, FILE_I_tn4g.OpenFile_TN4G(d & "sample.tn4g"))
                 Assert.Equal(josai, WTN.eg.sw_kui_josai)
                 Assert.Equal(tosht, WTN.sds.sw_Tosht)
             End Sub)
    End Sub

    ''' <summary>
    ''' A .tn5 written here starts with SYS_VER_NUM. Files up to 12002 get sw_TysTyk 1 whatever the
    ''' line holds; files up to 11003 get 2 for the four sw_*_bz switches.
    ''' </summary>
    <Theory>
    <InlineData(Get_Sysver.SYS_VER_NUM, 2, 1)>
    <InlineData(12002, 1, 1)>
    <InlineData(11003, 1, 2)>
    Public Sub Tn5ReadsByTheVersionInItsFirstLine(fmt As Integer, tysTyk As Integer, frmBz As Integer)
        Dim d = Folder()
        OnUi(Sub()
                 Main.File_Open_SetFMenu(d & "sample.tn4g")
                 WTN.tai.sw_TysTyk = 2
                 WTN.kui.sw_frm_bz = 1
                 FILE_IO_tn5.SaveFile_TN5(d & "plan.tn5")
                 SetFirstLine(d & "plan.tn5", CStr(fmt))
                 Assert.Equal(0, FILE_IO_tn5.OpenFile_TN5(d & "plan.tn5"))
                 Assert.Equal(tysTyk, WTN.tai.sw_TysTyk)
                 Assert.Equal(frmBz, WTN.kui.sw_frm_bz)
             End Sub)
    End Sub

    <Fact>
    Public Sub Tn5FromANewerVersionIsRefused()
        Dim d = Folder()
        OnUi(Sub()
                 Main.File_Open_SetFMenu(d & "sample.tn4g")
                 Dim title = Main.Text
                 FILE_IO_tn5.SaveFile_TN5(d & "plan.tn5")
                 SetFirstLine(d & "plan.tn5", CStr(Get_Sysver.SYS_VER_NUM + 1))
                 FileCopy(d & "sample.hos", d & "plan.hos")
                 Main.File_Open_SetFMenu(d & "plan.tn5")
                 Assert.Equal(1, FILE_IO_tn5.NEW_VER_FLG)
                 Assert.Equal(title, Main.Text)
             End Sub)
        Assert.Contains(Seen, Function(s) s.Contains("新しいバージョンで作成されたもの"))
    End Sub

    <Fact>
    Public Sub MissingDesignGivesTheCannotOpenMessage()
        Dim d = Folder()
        Assert.Equal(-1, OnUi(Function() Main.File_Open_SetFMenu(d & "none.tnz")))
        Assert.Contains(Seen, Function(s) s.Contains(d & "none.tnzを開けません"))
    End Sub

    ''' <summary>
    ''' The save question compares each check file with its copy from the last new, open or save;
    ''' a copy that cannot be read counts as a change.
    ''' </summary>
    <Fact>
    Public Sub SaveQuestionComesWhenACopyToCompareIsMissing()
        OnUi(Sub()
                 Main.MenuItem_New.PerformClick()
                 Main.ChkWtnData()
                 Dim asked = Seen.Count
                 Assert.Equal(0, FILE_IO.SaveCheck(Main.OpenFileDialog1.FileName, WTN_New_F))
                 Assert.Equal(asked, Seen.Count)

                 File.Delete(Path.Combine(WTN_PATH, "ORG_HOS.DAT"))
                 Answers.Enqueue(DialogResult.No)
                 Assert.Equal(0, FILE_IO.SaveCheck(Main.OpenFileDialog1.FileName, WTN_New_F))
                 Assert.Contains("保存しますか？", Seen.Last())
             End Sub)
    End Sub

    ''' <summary>In evaluation mode, where nothing can be saved, an edited design is not asked about.</summary>
    <Fact>
    Public Sub DesignDroppedOnTheWindowOpensWithoutASaveQuestionInEvaluationMode()
        Dim d = Folder()
        Dim files = Directory.GetFiles(d).Length
        Dim shown = 0
        OnUi(Sub()
                 Main.MenuItem_New.PerformClick()
                 Main.Tool_Bt00.Checked = True
                 Main.Txt_gm0000.Text = "変更した業務名称"
                 shown = Seen.Count
                 Dim target As Control = Main.Controls(0)
                 Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {d & "sample.tn4k"}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
                 GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {drop})
                 AssertSampleDesign()
                 Assert.EndsWith("sample", Main.Text)
             End Sub)
        Assert.Equal(shown, Seen.Count)
        Assert.Equal(files, Directory.GetFiles(d).Length)
    End Sub

    ''' <summary>
    ''' ファイル's recent entries n = 1..4 show the keys RecentFileN: opening a listed design moves it
    ''' to the top once, and a deleted design's own entry goes with the later ones moving up. The
    ''' entries are enabled as Sp_Pro_Menu_Check enables them when a licence is found.
    ''' </summary>
    <Fact>
    Public Sub RecentFileEntriesFollowTheirKeys()
        Dim d = Folder()
        For Each n In {"a", "b", "c", "d"}
            File.Copy(d & "sample.tn4g", d & n & ".tn4g")
            File.Copy(d & "sample.hos", d & n & ".hos")
        Next
        OnUi(Sub()
                 Dim items = {Main.MenuItem_RecentFile01, Main.MenuItem_RecentFile02, Main.MenuItem_RecentFile03, Main.MenuItem_RecentFile04}
                 Dim listed = Function() String.Join("|", items.Where(Function(m) m.Available).Select(Function(m) Path.GetFileNameWithoutExtension(m.Text)))
                 For Each n In {"a", "b", "c", "d", "b"}
                     Main.File_Open_SetFMenu(d & n & ".tn4g")
                 Next
                 Assert.Equal("b|d|c|a", listed())
                 File.Delete(d & "d.tn4g")
                 Array.ForEach(items, Sub(m) m.Enabled = True)
                 Try
                     items(1).PerformClick()
                     Assert.Equal("b|c|a", listed())
                     items(1).PerformClick()
                     Assert.Equal("c|b|a", listed())
                     For Each n In {"c", "b", "a"}
                         File.Delete(d & n & ".tn4g")
                         items(0).PerformClick()
                     Next
                     Assert.Equal("", listed())
                 Finally
                     Array.ForEach(items, Sub(m) m.Enabled = False)
                 End Try
             End Sub)
        For Each n In {"d", "c", "b", "a"}
            Assert.Contains(Seen, Function(s) s.Contains(d & n & ".tn4gを開けません"))
        Next
    End Sub

    <Fact>
    Public Sub OpenDialogListsEveryKindTheProgramOpens()
        Answers.Enqueue(DialogResult.Cancel)
        Dim filter = OnUi(Function()
                              Main.File_Open(0, "")
                              Return Main.OpenFileDialog1.Filter
                          End Function)
        For Each kind In {"*.tnz", "*.tn5", "*.tn4k", "*.tn4g", "*.tn3", "*.tn2", "*.wtn"}
            Assert.Contains(kind, filter.Split("|"c)(1).Split(";"c))
        Next
    End Sub

    <Fact>
    Public Sub NewGivesTheTemplateDesign()
        Dim d = Folder()
        OnUi(Sub()
                 Main.File_Open_SetFMenu(d & "sample.tn4g")
                 Main.MenuItem_New.PerformClick()
                 Assert.Equal(File.ReadAllLines(WTN_New_F, SJis)(1).Replace("""", "").Trim(), WTN.jk.gname)
                 Assert.EndsWith(" - 無題", Main.Text)
             End Sub)
    End Sub
End Class
