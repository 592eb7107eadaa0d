''' <summary>
''' Window that TempStartProgClass shows, updates, hides and closes to display startup progress.
''' </summary>
Public Class FormTempStartProg


End Class
