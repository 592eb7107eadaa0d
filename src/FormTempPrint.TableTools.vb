' Form event handlers that pass keystrokes from six scale text boxes and timer ticks on to shared
' routines, plus a check that warns when the print table is empty.
Imports ClosedXML.Excel
Imports DocumentFormat.OpenXml.Office2010.Excel
Imports kdmreverscadx64
Imports jalrorio.torvolio
Imports System
Imports System.Windows.Forms


Partial Class FormTempPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all six text boxes; it passes sender and e unchanged, so
    ''' API.AutoTolkoCifraOdinZapitai decides what happens to the key.
    ''' </summary>
    Private Sub ProverkaAutoTolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_Mashtab1.KeyPress, Text_Mashtab2.KeyPress, Text_Mashtab3.KeyPress, Text_Mashtab4.KeyPress, Text_Mashtab5.KeyPress, Text_ActivMashtab.KeyPress
        On Error Resume Next

        API.AutoTolkoCifraOdinZapitai(sender, e)
        Exit Sub
     End Sub
    ''' <summary>
    ''' Returns True after showing an error box when Print1Tablica has zero rows, letting a caller
    ''' stop early; returns False otherwise.
    ''' </summary>
    Private Function SubProverkaPustoTablica() As Boolean
        On Error Resume Next

        If Print1Tablica.RowCount = 0 Then
            TopMostMessageBox.Show(Lang_NoObjectsToProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Each tick runs SubTimerAutoFolderPrint; On Error Resume Next keeps an error raised there
    ''' from leaving the tick handler.
    ''' </summary>
    Private Sub TimerAutoFolderPrint_Tick(sender As Object, e As EventArgs) Handles Timer_AutoFolderPrint.Tick
        On Error Resume Next

        SubTimerAutoFolderPrint()

        Exit Sub
    End Sub

End Class
