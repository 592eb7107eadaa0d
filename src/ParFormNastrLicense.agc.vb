''' <summary>
''' Holds the two license-form options and their defaults: day count shown, logging off.
''' </summary>
Public Class ParFormNastrLicense
    Public Property Check_ShowDayToForm As New ControlValue(Of Boolean)(True, "Check_ShowDayToForm")
    Public Property Check_CreateLog As New ControlValue(Of Boolean)(False, "Check_CreateLog")

End Class
