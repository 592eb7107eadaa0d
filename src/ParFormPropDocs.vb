''' <summary>
''' Declares two ControlValue settings, each built from a default value and its own property name.
''' </summary>
Public Class ParFormPropDocs
    Public Property Combo_UserPropShablon As New ControlValue(Of String)("Start", NameOf(Combo_UserPropShablon))
    Public Property Check_FormulaShablon As New ControlValue(Of Boolean)(False, NameOf(Check_FormulaShablon))
End Class
