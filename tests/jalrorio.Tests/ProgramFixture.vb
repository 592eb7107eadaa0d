Imports System.Reflection
Imports System.Threading
Imports Xunit

' The tests share one started program, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once per test run as the launcher does, behind the licence gate: the test
''' sets ProvStartPDF and LoadFileHelp itself, then calls StartDLL.StartMe("EXE"). Modal windows
''' (message boxes and dialogs) are closed by a watcher, which keeps their texts.
''' </summary>
Public Module ProgramFixture
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next modal windows, in order; Cancel when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private Started As Boolean

    Public Sub StartProgram()
        ' Finalizers run now, on the test's thread's watch, and not while the next test draws: Mono's
        ' drawing library is not safe to free from the finalizer thread at the same time.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If Started Then Return
        Started = True
        ' Fonts are set up here on the test's thread before the program's splash and worker threads
        ' draw: Mono's font library is not safe to set up from two threads at once.
        Using Warm As New Form
            TextRenderer.MeasureText("Revers", Warm.Font)
        End Using
        Dim Watcher As New Thread(AddressOf CloseModalWindows) With {.IsBackground = True}
        Watcher.Start()
        ProvStartPDF = True
        LoadFileHelp = True
        Call New StartDLL().StartMe("EXE")
        ' Mono's drawing and X11 libraries don't survive windows pumped from several threads at
        ' once: the program's progress windows poll on threads of their own, so they are stopped
        ' here as the program stops them at its exit. The jobs then run without progress windows.
        ZagruzkaStop = True
        ZagruzkaUpdatePrinterStop = True
        Thread.Sleep(500)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs Action while the test, not the watcher above, meets the modal windows: the watcher waits
    ''' on Messages meanwhile, so no window closes before it is read. The first windows go, in order,
    ''' to Steps (run on each window's own thread); later ones are answered as the watcher would
    ''' (the next of Answers, else Cancel). Returns one line per window: "title: text" for a message
    ''' box, else "title: type: texts of its labels". Waits after Action until Count windows were met
    ''' or TimeoutMs ends (for windows shown by worker threads).
    ''' </summary>
    Public Function Dialogs(Action As Action, ParamArray Steps() As Action(Of Form)) As List(Of String)
        Return Dialogs(0, 0, Nothing, Action, Steps)
    End Function

    ''' <summary>As above; Rest, if given, meets the windows after Steps.</summary>
    Public Function Dialogs(Count As Integer, TimeoutMs As Integer, Rest As Action(Of Form), Action As Action, ParamArray Steps() As Action(Of Form)) As List(Of String)
        If Rest Is Nothing Then Rest = AddressOf Answer
        Dim Seen As New List(Of String), Met As New HashSet(Of Form), Done As Boolean
        Dim Left As New Queue(Of Action(Of Form))(Steps)
        Dim Holding As New ManualResetEvent(False)
        Dim Closer As New Thread(
            Sub()
                SyncLock Messages
                    Holding.Set()
                    Do Until Volatile.Read(Done)
                        Try
                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                If Not f.Modal OrElse Not f.Visible OrElse Met.Contains(f) Then Continue For
                                Met.Add(f)
                                Dim Window = f, Meet = If(Left.Count > 0, Left.Dequeue(), Rest)
                                f.BeginInvoke(New MethodInvoker(
                                    Sub()
                                        SyncLock Seen
                                            Seen.Add(Window.Text & ": " & TextOf(Window))
                                        End SyncLock
                                        Meet(Window)
                                        ReEnable(Window)
                                    End Sub))
                            Next
                        Catch
                        End Try
                        Thread.Sleep(10)
                    Loop
                End SyncLock
            End Sub) With {.IsBackground = True}
        Closer.Start()
        Holding.WaitOne()
        Try
            Action()
            Dim Until = DateTime.Now.AddMilliseconds(TimeoutMs)
            Do While DateTime.Now < Until
                SyncLock Seen
                    If Seen.Count >= Count Then Exit Do
                End SyncLock
                Thread.Sleep(20)
            Loop
        Finally
            Volatile.Write(Done, True)
            Closer.Join(10000)
        End Try
        Return Seen
    End Function

    ''' <summary>A step of Dialogs for a file dialog: types FileName and presses its Save/Open button.</summary>
    Public Function FileDialog(FileName As String) As Action(Of Form)
        Return Sub(F)
                   Dim All = AllControls(F)
                   All.OfType(Of ComboBox)().First(Function(C) C.GetType() Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                   All.OfType(Of Button)().First(Function(B) B.Text = "Save" OrElse B.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Mono gives back the windows a modal window disabled only when it closes; one that hides
    ''' itself on closing (the program's tool windows do) leaves them disabled, and Close is then
    ''' ignored on them. Windows enables them again when the modal loop ends: so does this.
    ''' </summary>
    Private Sub ReEnable(f As Form)
        If f.Visible Then Return
        Dim Disabled = CType(GetType(Form).GetField("disabled_by_showdialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ArrayList)
        For Each d As Form In Disabled
            If Not d.IsDisposed Then d.Enabled = True
        Next
        Disabled.Clear()
    End Sub

    Private Sub Answer(f As Form)
        Dim Result = DialogResult.Cancel
        SyncLock Answers
            If Answers.Count > 0 Then Result = Answers.Dequeue()
        End SyncLock
        f.DialogResult = Result
        f.Close()
    End Sub

    Private Function TextOf(f As Form) As String
        Dim Box = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Box IsNot Nothing Then Return CStr(Box.GetValue(f))
        Return f.GetType().Name & ": " & String.Join(" | ", AllControls(f).OfType(Of Label).Select(Function(l) l.Text))
    End Function

    Private Function AllControls(c As Control) As List(Of Control)
        Dim All As New List(Of Control) From {c}
        For Each k As Control In c.Controls
            All.AddRange(AllControls(k))
        Next
        Return All
    End Function

    Private Sub CloseModalWindows()
        Do
            Thread.Sleep(150)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Modal Then Continue For
                    Dim Text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    SyncLock Messages
                        Messages.Add(f.Text & ": " & If(Text Is Nothing, f.GetType().Name, CStr(Text.GetValue(f))))
                    End SyncLock
                    Dim Answer = DialogResult.Cancel
                    SyncLock Answers
                        If Answers.Count > 0 Then Answer = Answers.Dequeue()
                    End SyncLock
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        f.DialogResult = Answer
                                                        f.Close()
                                                        ReEnable(f)
                                                    End Sub))
                Next
            Catch
            End Try
        Loop
    End Sub
End Module
