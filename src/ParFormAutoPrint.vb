''' <summary>
''' Holds three boolean options, each created with a default value and its own property name:
''' subfolders off, DXF off, ignore duplicates on.
''' </summary>
Public Class ParFormAutoPrint
    Property Check_VlozeniiPapki As New ControlValue(Of Boolean)(False, NameOf(Check_VlozeniiPapki))
    Property Check_GetDXFfile As New ControlValue(Of Boolean)(False, NameOf(Check_GetDXFfile))
    Property Check_IgnorDublicatNameFile As New ControlValue(Of Boolean)(True, NameOf(Check_IgnorDublicatNameFile))
End Class
