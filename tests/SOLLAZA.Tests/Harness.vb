Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as its start runs it (Start.Main on one UI thread, in the program
''' folder), and runs test code on that thread, where the forms' default instances live. Modal
''' dialogs that open meanwhile are answered as a user would: by Handler when a test sets it,
''' else with the next queued answer, else OK; each one's title and text is kept in Seen.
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
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not Ready.WaitOne(120000) Then Throw New TimeoutException("the main window did not open")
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
