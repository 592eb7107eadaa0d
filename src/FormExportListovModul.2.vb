''' <summary>
''' Holds the fixed column positions of the export grid. Both export modules read and write row
''' cells through these indexes, so changing one value moves that field for both the fill and export
''' routines.
''' </summary>
Module FormExportListovModul
    Public ExpListColumnNomerText As String = "№"
    Public ExpListColumnNomer As Integer = 0
    'Оригинальное Имя чертежа в Кадах
    Public ExpListColumnDrawingName As Integer = 1
    Public ExpListColumnDrawingNameSave As Integer = 2
    Public ExpListColumnPutFailaSave As Integer = 3
    Public ExpListColumnNameVkladka As Integer = 4
    Public ExpListColumnTabNomer As Integer = 5
    Public ExpListColumnDrawingFullPut As Integer = 6

End Module
