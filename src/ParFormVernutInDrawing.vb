''' <summary>
''' Holds one Boolean setting for each checkbox of the return-to-drawing form, with property names
''' identical to the checkbox names that ApplyLanguage relabels. Each value is built from a starting
''' value and the property's own name taken through NameOf, so renaming a property keeps that name
''' string in step automatically.
''' </summary>
Public Class ParFormVernutInDrawing
	''' <summary>
	''' Starts as False, like each of the seven field options and the ten attribute options that
	''' follow; NameOf produces "Check_Shifr" as a compile-time string.
	''' </summary>
	Public Property Check_Shifr As New ControlValue(Of Boolean)(False, NameOf(Check_Shifr))
	Public Property Check_NomerLista As New ControlValue(Of Boolean)(False, NameOf(Check_NomerLista))
	Public Property Check_VsegoListov As New ControlValue(Of Boolean)(False, NameOf(Check_VsegoListov))
	Public Property Check_Naimenovanie As New ControlValue(Of Boolean)(False, NameOf(Check_Naimenovanie))
	Public Property Check_NomerStranici As New ControlValue(Of Boolean)(False, NameOf(Check_NomerStranici))
	Public Property Check_Revizia As New ControlValue(Of Boolean)(False, NameOf(Check_Revizia))
	Public Property Check_Izm As New ControlValue(Of Boolean)(False, NameOf(Check_Izm))
	Public Property Check_Atribut1 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut1))
	Public Property Check_Atribut2 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut2))
	Public Property Check_Atribut3 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut3))
	Public Property Check_Atribut4 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut4))
	Public Property Check_Atribut5 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut5))
	Public Property Check_Atribut6 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut6))
	Public Property Check_Atribut7 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut7))
	Public Property Check_Atribut8 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut8))
	Public Property Check_Atribut9 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut9))
	Public Property Check_Atribut10 As New ControlValue(Of Boolean)(False, NameOf(Check_Atribut10))
	''' <summary>
	''' The only setting created with True, matching the checkbox whose caption offers to create an
	''' MText object when none exists.
	''' </summary>
	Public Property Check_NomerAutoSozdat As New ControlValue(Of Boolean)(True, NameOf(Check_NomerAutoSozdat))
End Class
