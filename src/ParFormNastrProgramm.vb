''' <summary>
''' Each property is auto-implemented with an As New initializer, so every instance of this class
''' builds its own ControlValue(Of Boolean) objects when created.
''' </summary>
Public Class ParFormNastrProgramm
    ''' <summary>
    ''' In every declaration the string argument spells the property's own name exactly; keep the
    ''' two matching when adding or renaming a setting.
    ''' </summary>
    Property Check_Avtozapusk As New ControlValue(Of Boolean)(False, "Check_Avtozapusk")
    Property Check_SvernutAvtozapusk As New ControlValue(Of Boolean)(False, "Check_SvernutAvtozapusk")
    Property Check_SvernutVmestoClose As New ControlValue(Of Boolean)(False, "Check_SvernutVmestoClose")
    ''' <summary>
    ''' Seven of the thirteen declarations pass True as the first argument, and the other six pass
    ''' False.
    ''' </summary>
    Property Check_SaveKoordinatiOknoPrint As New ControlValue(Of Boolean)(True, "Check_SaveKoordinatiOknoPrint")
    Property Check_SaveAllNastrClose As New ControlValue(Of Boolean)(False, "Check_SaveAllNastrClose")
    Property Check_PoverhVsehFZagruzka As New ControlValue(Of Boolean)(True, "Check_PoverhVsehFZagruzka")
    Property Check_ZakritFailPoslePechati As New ControlValue(Of Boolean)(False, "Check_ZakritFailPoslePechati")
    Property Check_OknoProverkaPUBLISH As New ControlValue(Of Boolean)(True, "Check_OknoProverkaPUBLISH")
    Property Check_SaveStolbciProfil As New ControlValue(Of Boolean)(True, "Check_SaveStolbciProfil")
    Property Check_PredupreditUdalitStroka As New ControlValue(Of Boolean)(True, "Check_PredupreditUdalitStroka")
    Property Check_ScrollFullTabl As New ControlValue(Of Boolean)(False, "Check_ScrollFullTabl")
    Property Check_ProverkaObnovlenia As New ControlValue(Of Boolean)(True, "Check_ProverkaObnovlenia")
    ''' <summary>
    ''' New settings follow the same pattern: a Boolean first argument, then the name string.
    ''' </summary>
    Property Check_ProverkaNews As New ControlValue(Of Boolean)(True, "Check_ProverkaNews")
End Class
