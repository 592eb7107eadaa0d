''' <summary>
''' Module-wide fields, Friend by default, share a TempStartProgClass instance, form text and icon,
''' progress values and a stop flag. They stay Nothing, False or 0 until assigned.
''' </summary>
Module TempStartProgModul

    Public StartProgClass As TempStartProgClass
    Public StartProgFormText As String
    Public StartProgFormIcon As Icon
    Public StartProgFormShow As Boolean
    Public StartProgItemProgressBar As Integer
    Public StartProgMaximum As Integer
    Public StartProgStop As Boolean

End Module
