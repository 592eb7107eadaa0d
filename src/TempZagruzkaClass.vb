' Runs a background thread that owns a FormTempPoiskZagruzka and polls the shared Zagruzka* values
' every 200 ms. While ZagruzkaFormShow is true, the thread shows the form and copies the process,
' document, counters and progress into it; when it is false, the thread hides the form. Callers
' drive the display only by setting these shared values. Dispose sets ZagruzkaStop, and on its
' next pass the thread disposes the form and ends.
Imports System.Threading

Public Class TempZagruzkaClass : Implements IDisposable
    Private MeShow As Boolean
    Private ThreadProgressBar As Thread

    Public Sub New()
        On Error Resume Next
        ' Resets the shared values so that a new instance starts hidden and running. Otherwise, a
        ' ZagruzkaStop left True by an earlier Dispose would make the new thread exit on its first
        ' pass.
        ZagruzkaFormShow = False
        ZagruzkaNameProcess = ""
        ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = ""
        ZagruzkaBlockNomer = 0
        ZagruzkaBlockVsego = 0
        ZagruzkaStop = False
        'поток анимации
        ThreadProgressBar = New Thread(AddressOf SubThreadProgressBar)
        With ThreadProgressBar
            .Name = "ProgressBar"
            .IsBackground = True
        End With
        ThreadProgressBar.Start()
    End Sub

    Private Sub SubThreadProgressBar()
        ' The form is created and pumped on this thread, which has no message loop of its own, so
        ' the Application.DoEvents calls here keep its window responsive.
        Dim Zagruzka As New FormTempPoiskZagruzka
        ' This event is never signalled, so WaitOne(200) acts only as a 200 ms pause between
        ' polls.
        Dim wt As New ManualResetEvent(False)
        Do
            If ZagruzkaFormShow Then
                If Not MeShow Then
                    Zagruzka.Show()
                    ' The top-left placement is applied only on the first show of a visible
                    ' period. Hiding clears ZagruzkaForm00, so each later show must request it
                    ' again.
                    If ZagruzkaForm00 Then
                        Zagruzka.Location = New Point(0, 0)
                    End If
                    Application.DoEvents()
                    MeShow = True
                End If
                Zagruzka.TXT_Process.Text = PoiskZagruzkaModule.ZagruzkaNameProcess
                Zagruzka.TXT_Dokument.Text = PoiskZagruzkaModule.ZagruzkaDocName
                Zagruzka.TXT_Vsego.Text = CStr(PoiskZagruzkaModule.ZagruzkaMaximum)
                Zagruzka.TXT_Nomer.Text = CStr(PoiskZagruzkaModule.ZagruzkaItemProgressBar)
                Zagruzka.TXT_BlockNomer.Text = CStr(PoiskZagruzkaModule.ZagruzkaBlockNomer)
                Zagruzka.TXT_BlockVsego.Text = CStr(PoiskZagruzkaModule.ZagruzkaBlockVsego)

                Zagruzka.Refresh()
                Zagruzka.Control_ZProgressBar.Maximum = PoiskZagruzkaModule.ZagruzkaMaximum
                Zagruzka.Control_ZProgressBar.NewValue(PoiskZagruzkaModule.ZagruzkaItemProgressBar)
                Application.DoEvents()
            Else
                If MeShow Then
                    Zagruzka.Hide()
                    MeShow = False
                    PoiskZagruzkaModule.ZagruzkaForm00 = False
                End If
            End If
            ' The stop check comes after the show or hide branch, so the form gets one last update
            ' before it is disposed.
            If PoiskZagruzkaModule.ZagruzkaStop Then
                Zagruzka.Dispose()
                StopThread()
                Exit Do
            Else
                Application.DoEvents()
            End If
            wt.WaitOne(200)
        Loop
    End Sub

    Private Sub StopThread()
        On Error Resume Next
        ThreadProgressBar.Abort()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only sets the flag and does not wait, so the thread notices it within about 200 ms.
        ZagruzkaStop = True
        ThreadProgressBar = Nothing
        GC.Collect()
    End Sub
End Class
