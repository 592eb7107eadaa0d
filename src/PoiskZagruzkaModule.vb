''' <summary>
''' Public module fields hold state shared across the program: a TempZagruzkaClass instance, show
''' flags, progress counters, a document name and a stop flag. They start as Nothing, False or 0
''' until other code sets them.
''' </summary>
Public Module PoiskZagruzkaModule

    Public ZagruzkaClass As TempZagruzkaClass
    Public ZagruzkaFormShow As Boolean
    Public ZagruzkaForm00 As Boolean
    Public ZagruzkaNameProcess As String
    Public ZagruzkaItemProgressBar As Integer
    Public ZagruzkaBlockNomer As Integer
    Public ZagruzkaBlockVsego As Integer
    Public ZagruzkaDocName As String
    Public ZagruzkaMaximum As Integer
    Public ZagruzkaStop As Boolean

End Module
