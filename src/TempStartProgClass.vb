' Runs a startup progress window on its own background thread. The constructor resets the shared
' StartProg flags and starts a thread that polls them every 20 ms, showing, updating, hiding or
' closing FormTempStartProg. Other code drives the window only by setting StartProgFormShow,
' StartProgMaximum, StartProgItemProgressBar and StartProgStop. StartProgStop closes the form and
' aborts the thread, and Dispose also aborts it.
Imports System.Threading

Public Class TempStartProgClass : Implements IDisposable

    Dim ThreadProgressBar As Thread

    ''' <summary>
    ''' Tracks whether the form is shown, so Show and Hide run only when StartProgFormShow changes.
    ''' </summary>
    Dim MeShow As Boolean

    Public Sub New()
#If Not DEBUG Then
        On Error Resume Next
#End If

        ' Reset before the thread starts, so values left from an earlier run are not acted on.
        StartProgFormShow = False
        StartProgItemProgressBar = 0
        StartProgStop = False

        ThreadProgressBar = New Thread(AddressOf SubThreadProgressBar)
        With ThreadProgressBar
            .Name = "ProgressBar"
            .IsBackground = True
        End With
        ThreadProgressBar.Start()
    End Sub

    Private Sub SubThreadProgressBar()

        ' The form is created on this thread, so the DoEvents calls here pump its messages.
        Dim FormTempStartProg As New FormTempStartProg With {
        .Text = StartProgFormText,
        .Icon = StartProgFormIcon,
        .TopMost = True
        }

        Dim waitHandle As New ManualResetEvent(False)

BegFor:

        If StartProgFormShow Then
            If Not MeShow Then
                torvolio.FormControl.SetDoubleBuffering(FormTempStartProg)
                FormTempStartProg.TopMost = True
                torvolio.FormControl.FormTopMostPoverhVsehProgram(FormTempStartProg, True)

                FormTempStartProg.Show()
                Application.DoEvents()

                MeShow = True
            End If
            FormTempStartProg.Control_ZProgressBar.Maximum = StartProgMaximum
            FormTempStartProg.Control_ZProgressBar.NewValue(StartProgItemProgressBar)
            Application.DoEvents()

        Else
            If MeShow Then
                FormTempStartProg.Hide()
                MeShow = False
            End If
        End If

        If StartProgStop Then
            FormTempStartProg.Close()
            StopThread()
            Exit Sub
        End If
        Application.DoEvents()
        ' The event is never set, so this only pauses 20 ms between polls.
        waitHandle.WaitOne(20)
        GoTo BegFor
    End Sub

    Private Sub StopThread()
#If Not DEBUG Then
        On Error Resume Next
#End If
        ThreadProgressBar.Abort()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ThreadProgressBar.Abort()
        ThreadProgressBar = Nothing
    End Sub

End Class
