Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as its start runs it (Start.Main on one UI thread, in the program
''' folder), and runs test code on that thread, where the forms' default instances live. Modal
''' dialogs that open meanwhile are answered as a user would: by Handler when a test sets it,
''' else with the next queued answer, else OK; each one's title and text is kept in Seen. The start
''' runs with 起動時に最新バージョンをチェック stored on: the updater stand-in it starts is ended as
''' it shows, and the stored setting is put back once the main window is open.
''' </summary>
Public Module Harness
    Public ReadOnly Seen As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Errors As New List(Of Exception)
    Public Handler As Func(Of Form, Boolean)
    Private MainForm As Form
    Private ReadOnly Ready As New ManualResetEvent(False)
    Private ReadOnly Answered As New HashSet(Of Form)

    Private Sub Launch()
        Dim t As New Thread(Sub()
                                Dim tm As New Windows.Forms.Timer With {.Interval = 50}
                                AddHandler tm.Tick, AddressOf Tick
                                tm.Start()
                                AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
                                Try
                                    Start.Main()
                                Catch ex As Exception
                                    Errors.Add(ex)
                                    Ready.Set()
                                End Try
                            End Sub)
        Dim kept = GetSetting("sollaza", "Settings", "VerCheckFlag", "")
        SaveSetting("sollaza", "Settings", "VerCheckFlag", "True")
        Try
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            For i = 1 To 1200
                If Ready.WaitOne(100) Then Exit Sub
                For Each p In Process.GetProcesses()
                    Try
                        If IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("AutoVerUp.exe") Then p.Kill()
                    Catch ex As Exception
                    End Try
                Next
            Next
            Throw New TimeoutException("the main window did not open")
        Finally
            If kept = "" Then DeleteSetting("sollaza", "Settings", "VerCheckFlag") Else SaveSetting("sollaza", "Settings", "VerCheckFlag", kept)
        End Try
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Answered.Add(f) Then
                Dim text = f.Text & vbLf & String.Join(vbLf, f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                    Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f))))
                Seen.Add(text)
                If Handler Is Nothing OrElse Not Handler(f) Then
                    f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                End If
            ElseIf TypeOf f Is frmMain AndAlso MainForm Is Nothing AndAlso f.Visible AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(x) x.Modal) Then
                MainForm = f
                Ready.Set()
            End If
        Next
    End Sub

    ''' <summary>Runs the action on the program's UI thread, starting the program first.</summary>
    Public Sub OnUi(action As Action)
        SyncLock Ready
            If MainForm Is Nothing AndAlso Errors.Count = 0 Then Launch()
        End SyncLock
        If MainForm Is Nothing Then Throw New InvalidOperationException("the program did not start", Errors(0))
        MainForm.Invoke(action)
    End Sub

    Public Function OnUi(Of T)(f As Func(Of T)) As T
        Dim r As T
        OnUi(Sub() r = f())
        Return r
    End Function
End Module

''' <summary>
''' Keeps the registry's recent-file list (GetSetting's "Recent Files") as a test class found it and
''' puts it back after each test; a class whose tests open or save designs inherits it.
''' </summary>
Public Class RecentFilesKept
    Implements IDisposable
    Const Key As String = "Software\VB and VBA Program Settings\sollaza\Recent Files"
    Private ReadOnly Kept As Dictionary(Of String, Object)

    Public Sub New()
        Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            Kept = k.GetValueNames().ToDictionary(Function(n) n, Function(n) k.GetValue(n))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Key)
            For Each n In k.GetValueNames()
                k.DeleteValue(n)
            Next
            For Each v In Kept
                k.SetValue(v.Key, v.Value)
            Next
        End Using
    End Sub
End Class
