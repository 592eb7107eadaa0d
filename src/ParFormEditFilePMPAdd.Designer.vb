Public Class ParFormEditFilePMPAdd

    Public Property Combo_Locale As ControlValue(Of String) = New ControlValue(Of String)("Cyrillic", "Combo_Locale")
    Public Property Radio_MM As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_MM")
    Public Property Radio_Inch As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_Inch")

End Class
