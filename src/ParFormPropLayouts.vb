''' <summary>
''' Holds a group of Boolean settings, each wrapped in a ControlValue that is built from a starting
''' value and the property's own name, taken through NameOf so the name stays in step if the
''' property is renamed. Two Radio entries and sixteen Check entries are declared. The class only
''' supplies these defaults and exposes each entry as a read-write property.
''' </summary>
Public Class ParFormPropLayouts

    ''' <summary>
    ''' Of the two Radio entries, only this one starts True.
    ''' </summary>
    Public Property Radio_GetIzLayouts As New ControlValue(Of Boolean)(True, NameOf(Radio_GetIzLayouts))
    Public Property Radio_GetIzPlotConfigurations As New ControlValue(Of Boolean)(False, NameOf(Radio_GetIzPlotConfigurations))
    Public Property Check_GetModel As New ControlValue(Of Boolean)(False, NameOf(Check_GetModel))
    ''' <summary>
    ''' Check_GetLayouts starts True, while Check_GetModel starts False.
    ''' </summary>
    Public Property Check_GetLayouts As New ControlValue(Of Boolean)(True, NameOf(Check_GetLayouts))
    ''' <summary>
    ''' Among the Col entries, only this one starts True; every later Col entry, through
    ''' Check_ColDoc, starts False.
    ''' </summary>
    Public Property Check_ColLayoutNewName As New ControlValue(Of Boolean)(True, NameOf(Check_ColLayoutNewName))
    Public Property Check_ColPrinterName As New ControlValue(Of Boolean)(False, NameOf(Check_ColPrinterName))
    Public Property Check_ColPaperName As New ControlValue(Of Boolean)(False, NameOf(Check_ColPaperName))
    Public Property Check_ColPrintStil As New ControlValue(Of Boolean)(False, NameOf(Check_ColPrintStil))
    Public Property Check_ColOblastPrint As New ControlValue(Of Boolean)(False, NameOf(Check_ColOblastPrint))
    Public Property Check_ColOrientation As New ControlValue(Of Boolean)(False, NameOf(Check_ColOrientation))
    Public Property Check_ColPerevorot As New ControlValue(Of Boolean)(False, NameOf(Check_ColPerevorot))
    Public Property Check_ColCentrovka As New ControlValue(Of Boolean)(False, NameOf(Check_ColCentrovka))
    Public Property Check_ColEdinica As New ControlValue(Of Boolean)(False, NameOf(Check_ColEdinica))
    Public Property Check_ColSmechenieX As New ControlValue(Of Boolean)(False, NameOf(Check_ColSmechenieX))
    Public Property Check_ColSmechenieY As New ControlValue(Of Boolean)(False, NameOf(Check_ColSmechenieY))
    Public Property Check_ColUchetStilPrint As New ControlValue(Of Boolean)(False, NameOf(Check_ColUchetStilPrint))
    Public Property Check_ColSkritObjList As New ControlValue(Of Boolean)(False, NameOf(Check_ColSkritObjList))
    Public Property Check_ColDoc As New ControlValue(Of Boolean)(False, NameOf(Check_ColDoc))

End Class
