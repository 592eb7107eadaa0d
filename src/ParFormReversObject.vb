''' <summary>
''' Holds the reverse-object form's two check-box settings, each a ControlValue of Boolean
''' defaulting to False and tagged with its own property name through NameOf. The form passes this
''' class as the type argument to its generic load, copy, reset and save helpers.
''' </summary>
Public Class ParFormReversObject
    Private _Check_AutoAddTableReversObject As New ControlValue(Of Boolean)(False, NameOf(Check_AutoAddTableReversObject))
    Private _Check_SaveFileReversObject As New ControlValue(Of Boolean)(False, NameOf(Check_SaveFileReversObject))

    Public Property Check_AutoAddTableReversObject As ControlValue(Of Boolean)
        Get
            Return _Check_AutoAddTableReversObject
        End Get
        Set(value As ControlValue(Of Boolean))
            _Check_AutoAddTableReversObject = value
        End Set
    End Property

    Public Property Check_SaveFileReversObject As ControlValue(Of Boolean)
        Get
            Return _Check_SaveFileReversObject
        End Get
        Set(value As ControlValue(Of Boolean))
            _Check_SaveFileReversObject = value
        End Set
    End Property

End Class
