''' <summary>
''' Stores the auto-start flag, then creates a new FormUpdateClass kept in a shared field.
''' </summary>
Module FormUpdateModul

    Public UpdateProcessClass As FormUpdateClass
    Public AutoStartFormUpdate As Boolean

    Public Sub ShowUpdate(AutoStartDLL As Boolean)

        On Error Resume Next

        AutoStartFormUpdate = AutoStartDLL

        UpdateProcessClass = New FormUpdateClass()

    End Sub

End Module
