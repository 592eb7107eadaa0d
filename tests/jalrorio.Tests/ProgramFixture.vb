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
        Application.DoEvents()
    End Sub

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
                                                    End Sub))
                Next
            Catch
            End Try
        Loop
    End Sub
End Module
