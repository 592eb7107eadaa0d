''' <summary>
''' Groups fifteen option values, fourteen Boolean and one String, each built as a ControlValue from
''' a default and a key string spelled exactly like the property that holds it. The properties are
''' auto-implemented with initializers, so every new instance starts from these defaults, and any of
''' them can be replaced as a whole through its setter.
''' </summary>
Public Class ParFormNastrOptionPrint
    Public Property Check_VipolnitOptionPrint As New ControlValue(Of Boolean)(False, "Check_VipolnitOptionPrint")
    Public Property Check_PrintFon As New ControlValue(Of Boolean)(False, "Check_PrintFon")
    ''' <summary>
    ''' Of the Boolean options, only this one, Check_StilPrint and Check_ObjectListaPoslednimi
    ''' default to True; the rest start as False.
    ''' </summary>
    Public Property Check_VesLinii As New ControlValue(Of Boolean)(True, "Check_VesLinii")
    Public Property Check_StilPrint As New ControlValue(Of Boolean)(True, "Check_StilPrint")
    Public Property Check_SkriObjectList As New ControlValue(Of Boolean)(False, "Check_SkriObjectList")
    Public Property Check_ObjectListaPoslednimi As New ControlValue(Of Boolean)(True, "Check_ObjectListaPoslednimi")
    Public Property Check_MashtabirovatVesLinii As New ControlValue(Of Boolean)(False, "Check_MashtabirovatVesLinii")
    Public Property Check_PrintGranicaViewport As New ControlValue(Of Boolean)(False, "Check_PrintGranicaViewport")
    Public Property Check_NoPrintLineViewport As New ControlValue(Of Boolean)(False, "Check_NoPrintLineViewport")
    Public Property Check_UchetMashtabPriPechati As New ControlValue(Of Boolean)(False, "Check_UchetMashtabPriPechati")
    Public Property Check_OnOfRamkaPrirachenie As New ControlValue(Of Boolean)(False, "Check_OnOfRamkaPrirachenie")
    Public Property Check_PublishFon As New ControlValue(Of Boolean)(False, "Check_PublishFon")
    Public Property Check_OpenFilePDF As New ControlValue(Of Boolean)(False, "Check_OpenFilePDF")
    Public Property Check_PublishDSD As New ControlValue(Of Boolean)(False, "Check_PublishDSD")
    ''' <summary>
    ''' This is the only non-Boolean option, and its default is held as the text "-0.1" rather than
    ''' as a number.
    ''' </summary>
    Public Property Text_RamkaPrirachenie As New ControlValue(Of String)("-0.1", "Text_RamkaPrirachenie")
End Class
