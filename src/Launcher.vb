' The launcher's part of the start: the standalone program starts through StartDLL with "EXE"
' and keeps the message loop running while the main window lives.
Module Launcher
    Public Sub Main()
        Call New StartDLL().StartMe("EXE")
        If FormPrint IsNot Nothing AndAlso Not FormPrint.IsDisposed Then Application.Run(FormPrint)
    End Sub
End Module
