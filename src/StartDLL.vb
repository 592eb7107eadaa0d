''' <summary>
''' SetCAD stores the CAD application object in AppCAD, and StartMe records TypeExe, then either
''' activates and shows FormPrint, restoring it if minimized, or runs MyApplicationMain.Main when
''' ZapuskProgrammi is false.
''' </summary>
Public Class StartDLL
    Sub StartMe(ByVal TypeExe As String)
        On Error Resume Next
        TypeProgStart = TypeExe
        If ZapuskProgrammi = True Then
            Application.DoEvents()
            Application.DoEvents()
            torvolio.API.SubActivationProgram(FormPrint)
            Application.DoEvents()
            Application.DoEvents()
            FormPrint.Show()
            If FormPrint.WindowState = FormWindowState.Minimized Then FormPrint.WindowState = FormWindowState.Normal
        Else
            MyApplicationMain.Main()
        End If
    End Sub

    Sub SetCAD(ByVal CAD As Object)
        On Error Resume Next
        AppCAD = CAD
    End Sub
End Class
