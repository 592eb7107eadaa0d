''' <summary>
''' Groups seven settings as ControlValue properties, each built from a starting value and a string
''' identical to the property's own name.
''' </summary>
Public Class ParFormShablon
    Property Combo_Shabloni As New ControlValue(Of String)("Start", "Combo_Shabloni")
    Property Text_DopuskRazmerovRamok As New ControlValue(Of String)("1", "Text_DopuskRazmerovRamok")
    Property Check_RaznoeNapravlenieFormat As New ControlValue(Of Boolean)(False, "Check_RaznoeNapravlenieFormat")
    ''' <summary>
    ''' Radio_MM starts True and Radio_Inch False, so exactly one of the pair is set initially.
    ''' </summary>
    Property Radio_MM As New ControlValue(Of Boolean)(True, "Radio_MM")
    Property Radio_Inch As New ControlValue(Of Boolean)(False, "Radio_Inch")
    Property Check_UpdatePrinter As New ControlValue(Of Boolean)(False, "Check_UpdatePrinter")
    Property Combo_UpdatePrinter As New ControlValue(Of String)("", "Combo_UpdatePrinter")

End Class
