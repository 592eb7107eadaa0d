''' <summary>
''' Form whose Open button passes SaitPrograma to ProcessStartOpenFile.
''' </summary>
Public Class FormTempUpdate
    Private Sub Button_Open_Click(sender As Object, e As EventArgs) Handles Button_Open.Click
        On Error Resume Next

        Dim Saite As String = SaitPrograma
        torvolio.FileParam.ProcessStartOpenFile(Saite)
    End Sub
End Class
