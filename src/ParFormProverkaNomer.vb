''' <summary>
''' Stores the five Boolean check-box options of the number-check form, each created with its
''' default value and its own property name through NameOf. The sheet checks start on, while the
''' page and file-name checks start off.
''' </summary>
Public Class ParFormProverkaNomer
    Public Property Check_ProverkaList As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_ProverkaList))

    Public Property Check_ProverkaStranica As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_ProverkaStranica))

    Public Property Check_ProverkaPustoiList As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_ProverkaPustoiList))

    Public Property Check_ProverkaPustoiStranica As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_ProverkaPustoiStranica))

    Public Property Check_ProverkaUchetNameFile As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_ProverkaUchetNameFile))



End Class
