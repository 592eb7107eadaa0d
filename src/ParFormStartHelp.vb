''' <summary>
''' Holds one Boolean ControlValue, built from True and a string matching its property name.
''' </summary>
Public Class ParFormStartHelp
    Public Property Check_ShowStart As New ControlValue(Of Boolean)(True, "Check_ShowStart")
End Class
