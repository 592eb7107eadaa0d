''' <summary>
''' Public module fields share a TempZagruzkaUpdatePrinterClass instance, a printer name, progress
''' position and maximum, and show and stop flags. They stay Nothing, False or 0 until other code
''' assigns them.
''' </summary>
Public Module ZagruzkaUpdatePrinterModule

    Public ZagruzkaUpdatePrinterClass As TempZagruzkaUpdatePrinterClass
    Public ZagruzkaUpdatePrinterShow As Boolean
    Public ZagruzkaUpdatePrinterNamePrinter As String
    Public ZagruzkaUpdatePrinterItemProgressBar As Integer
    Public ZagruzkaUpdatePrinterMaximum As Integer
    Public ZagruzkaUpdatePrinterStop As Boolean

End Module
