''' <summary>
''' Runs the help commands and checks the address the help viewer is started with, then checks that
''' the about dialog stores registration values in the registry. Each viewer test deletes the log in
''' the folder of Msg_List.HlpEXE and triggers a command on the UI thread through OnUi.
''' ViewerAddress then waits for that log, returns its address and kills the process it names. The
''' registry test keeps the four values first and puts each back in Finally, while Harness.Handler
''' fills frmAbout as it shows.
''' </summary>
Public Class HelpTests
    Const Lic As String = "Software\AEC Applications\AECLicense2"

    ''' <summary>
    ''' The address the help viewer stand-in was started with, read from its log in its folder;
    ''' that viewer is then closed.
    ''' </summary>
    Private Shared Function ViewerAddress(log As String) As String
        ' Polls every 100 ms, up to 300 times. The log is read only once it ends in a line feed,
        ' so a half-written line is not split; its first line holds the address and the process
        ' id, tab-separated.
        For i = 1 To 300
            If IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).EndsWith(vbLf) Then
                Dim line = IO.File.ReadAllLines(log)(0).Split(vbTab(0))
                Process.GetProcessById(CInt(line(1))).Kill()
                Return line(0)
            End If
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("the help viewer did not start")
    End Function

    ''' <summary>Puts back a registry value as it was before a test, removing it where there was none.</summary>
    Private Shared Sub Restore(key As String, name As String, value As String)
        Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(key)
            If value Is Nothing Then k.DeleteValue(name, False) Else k.SetValue(name, value)
        End Using
    End Sub

    Private Shared Function ViewerLog() As String
        Dim log = IO.Path.Combine(IO.Path.GetDirectoryName(OnUi(Function() Msg_List.HlpEXE)), "HelpViewer.log")
        ' Deleting is no error when the file is absent, and a log left by an earlier test cannot
        ' be read as this one's.
        IO.File.Delete(log)
        Return log
    End Function

    <Fact>
    Public Sub BasicConditionsHelpButtonOpensItsManualPageInTheViewer()
        Dim log = ViewerLog()
        OnUi(Sub()
                 Global.SOLLAZA.My.MyProject.Forms.frmMain.Tool_Bt00.Checked = True
                 Global.SOLLAZA.My.MyProject.Forms.frmMain.Bt_Help000.PerformClick()
             End Sub)
        Dim address = New Uri(ViewerAddress(log))
        ' Bt_Help000 opens the manual pdf in WTN_PATH as a file URI with the fragment #page=20,
        ' and that file must exist.
        Assert.Equal({"file", "#page=20"}, {address.Scheme, address.Fragment})
        Assert.Equal(OnUi(Function() IO.Path.Combine(WTN_PATH, "操作説明.pdf")), address.LocalPath)
        Assert.True(IO.File.Exists(address.LocalPath))
    End Sub

    <Fact>
    Public Sub HelpMenuManualOpensThePdfInTheViewer()
        Dim log = ViewerLog()
        Dim shown = Seen.Count
        OnUi(Sub() Global.SOLLAZA.My.MyProject.Forms.frmMain.MenuItem_HelpM.PerformClick())
        Assert.Equal(OnUi(Function() IO.Path.Combine(WTN_PATH, "操作説明.pdf")), ViewerAddress(log))
        ' An unchanged Seen.Count shows that the menu command brought up no modal dialog.
        Assert.Equal(shown, Seen.Count)
    End Sub

    <Fact>
    Public Sub UserPageSendsTheStoredIdAndPasswordEncoded()
        Dim log = ViewerLog()
        Dim kept = OnUi(Function() {g_UserID, g_UserPass})
        Try
            OnUi(Sub()
                     ' The id holds a space and the password holds &, = and #, so the asserted
                     ' address shows them encoded: the space as + and the rest as %26, %3D and
                     ' %23.
                     g_UserID = "U 01"
                     g_UserPass = "p&w=1#"
                     Global.SOLLAZA.My.MyProject.Forms.frmMain.MenuItem_User_Page.PerformClick()
                 End Sub)
            Assert.Equal("https://license.vendor.example/user/login.jsp?imp_Login_ID=U+01&imp_PassWord=p%26w%3D1%23&auto", ViewerAddress(log))
        Finally
            OnUi(Sub()
                     g_UserID = kept(0)
                     g_UserPass = kept(1)
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub RegistrationIsStoredWhereTheStartReadsIt()
        Dim kept = {GetRegValue(Lic, "NAME"), GetRegValue(Lic & "\wtn_win", "UID"), GetRegValue(Lic & "\wtn_win", "PKEY"), GetRegValue(Lic, "PCNO")}
        Try
            ' Fills frmAbout while it is modal and clicks Regist_Button. Returning True keeps
            ' Harness from also setting DialogResult, and other dialogs still get the default
            ' answer.
            Harness.Handler = Function(f)
                                  Dim about = TryCast(f, frmAbout)
                                  If about Is Nothing Then Return False
                                  about.TxtName.Text = "試験 太郎"
                                  about.TxtUID.Text = "U0123"
                                  about.TxtPKEY.Text = "pass"
                                  about.TxtPCNO.Text = "2"
                                  about.Regist_Button.PerformClick()
                                  Return True
                              End Function
            OnUi(Sub() Global.SOLLAZA.My.MyProject.Forms.frmMain.MenuItem_HelpV.PerformClick())
            Assert.Equal("試験 太郎", GetRegValue(Lic, "NAME"))
            Assert.Equal("U0123", GetRegValue(Lic & "\wtn_win", "UID"))
            Assert.Equal("pass", GetRegValue(Lic & "\wtn_win", "PKEY"))
            Assert.Equal("2", GetRegValue(Lic, "PCNO"))
        Finally
            Harness.Handler = Nothing
            ' Restore deletes a value whose kept copy is Nothing, so values the test created do
            ' not remain.
            Restore(Lic, "NAME", kept(0))
            Restore(Lic & "\wtn_win", "UID", kept(1))
            Restore(Lic & "\wtn_win", "PKEY", kept(2))
            Restore(Lic, "PCNO", kept(3))
        End Try
    End Sub
End Class
