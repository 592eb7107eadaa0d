' Runs a background thread that owns a FormTempZagruzkaUpdatePrinter and polls the shared
' ZagruzkaUpdatePrinter* values every 50 ms. The thread shows the form and copies the printer name
' and progress into it while ZagruzkaUpdatePrinterShow is true, and hides it when the flag is
' false. Dispose, or the form's Cancel button clearing the show flag, changes what the next pass
' does.
Imports System.Threading

Public Class TempZagruzkaUpdatePrinterClass
    Implements IDisposable
    Private MeShow As Boolean
    Private ThreadProgressBar As Thread

    Public Sub New()
        On Error Resume Next
        ' Clears a ZagruzkaUpdatePrinterStop left True by an earlier Dispose, which would
        ' otherwise end the new thread on its first pass.
        ZagruzkaUpdatePrinterShow = False
        ZagruzkaUpdatePrinterNamePrinter = ""
        ZagruzkaUpdatePrinterItemProgressBar = 0
        ZagruzkaUpdatePrinterStop = False
        'поток анимации
        ThreadProgressBar = New Thread(AddressOf SubThreadProgressBar)
        With ThreadProgressBar
            .Name = "ProgressBar"
            .IsBackground = True
        End With
        ThreadProgressBar.Start()
    End Sub

    Private Sub SubThreadProgressBar()
        ' The form lives on this thread and is kept responsive only by the DoEvents calls inside
        ' this loop.
        Dim Zagruzka As New FormTempZagruzkaUpdatePrinter
        Dim wt As New ManualResetEvent(False)
        Do
            If ZagruzkaUpdatePrinterShow Then
                If Not MeShow Then
                    Zagruzka.Show()
                    Application.DoEvents()
                    MeShow = True
                End If
                Zagruzka.TXT_NamePrinter.Text = ZagruzkaUpdatePrinterNamePrinter
                Zagruzka.Refresh()
                Zagruzka.Control_ZProgressBar.Maximum = ZagruzkaUpdatePrinterMaximum
                Zagruzka.Control_ZProgressBar.NewValue(ZagruzkaUpdatePrinterItemProgressBar)
                Application.DoEvents()
            Else
                If MeShow Then
                    Zagruzka.Hide()
                    MeShow = False
                End If
            End If
            If ZagruzkaUpdatePrinterStop Then
                Zagruzka.Dispose()
                StopThread()
                Exit Do
            Else
                Application.DoEvents()
            End If
            ' The unsignalled event gives a 50 ms poll interval, four times as frequent as
            ' TempZagruzkaClass, so cancel and progress changes show up quickly.
            wt.WaitOne(50)
        Loop
    End Sub

    Private Sub StopThread()
        On Error Resume Next
        ThreadProgressBar.Abort()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ZagruzkaUpdatePrinterStop = True
        ThreadProgressBar = Nothing
        GC.Collect()
    End Sub
End Class
