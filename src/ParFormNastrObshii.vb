''' <summary>
''' Holds the defaults for a settings form: each property wraps a starting value and its own
''' property name in a ControlValue(Of T). There are Boolean check settings, groups of Boolean radio
''' settings, and one String text setting. Within each radio group, exactly one member starts as
''' True. Because NameOf supplies the name string, renaming a property changes the string passed to
''' ControlValue along with it.
''' </summary>
Public Class ParFormNastrObshii
    ''' <summary>
    ''' Each check setting takes its default from the first constructor argument, so changing that
    ''' literal changes the initial state without touching the name.
    ''' </summary>
    Public Property Check_VidelitPoslePoiska As New ControlValue(Of Boolean)(False, NameOf(Check_VidelitPoslePoiska))
    Public Property Check_VidelitAddNomerList As New ControlValue(Of Boolean)(True, NameOf(Check_VidelitAddNomerList))
    Public Property Check_VidelitZoomAll As New ControlValue(Of Boolean)(True, NameOf(Check_VidelitZoomAll))
    Public Property Check_ProverkaOdinakovNomer As New ControlValue(Of Boolean)(False, NameOf(Check_ProverkaOdinakovNomer))
    Public Property Check_Regen As New ControlValue(Of Boolean)(False, NameOf(Check_Regen))
    Public Property Check_UpdateTablPrint As New ControlValue(Of Boolean)(True, NameOf(Check_UpdateTablPrint))
    Public Property Check_OpenSpisokOpenFile As New ControlValue(Of Boolean)(True, NameOf(Check_OpenSpisokOpenFile))
    Public Property Check_ZadanieVseOpenFile As New ControlValue(Of Boolean)(True, NameOf(Check_ZadanieVseOpenFile))
    Public Property Check_2DPoliLWpoly As New ControlValue(Of Boolean)(False, NameOf(Check_2DPoliLWpoly))
    Public Property Check_UchetMashtabDopusk As New ControlValue(Of Boolean)(True, NameOf(Check_UchetMashtabDopusk))
    Public Property Check_IgnorDublicatRamka As New ControlValue(Of Boolean)(True, NameOf(Check_IgnorDublicatRamka))
    Public Property Check_RazvernutWindowAll As New ControlValue(Of Boolean)(True, NameOf(Check_RazvernutWindowAll))
    Public Property Check_RazvernutWindowState As New ControlValue(Of Boolean)(False, NameOf(Check_RazvernutWindowState))
    Public Property Check_ZoomPrint As New ControlValue(Of Boolean)(True, NameOf(Check_ZoomPrint))
    Public Property Check_ZoomPeredViborRamkoi As New ControlValue(Of Boolean)(False, NameOf(Check_ZoomPeredViborRamkoi))
    Public Property Check_ZOOMNaitiFormati As New ControlValue(Of Boolean)(True, NameOf(Check_ZOOMNaitiFormati))
    Public Property Check_UstanovitVidSverhu As New ControlValue(Of Boolean)(True, NameOf(Check_UstanovitVidSverhu))
    Public Property Check_UstanovitVidSverhuPublish As New ControlValue(Of Boolean)(True, NameOf(Check_UstanovitVidSverhuPublish))
    Public Property Check_AutoViewportOffOn As New ControlValue(Of Boolean)(False, NameOf(Check_AutoViewportOffOn))
    Public Property Check_TablDragDropActiv As New ControlValue(Of Boolean)(False, NameOf(Check_TablDragDropActiv))
    Public Property Check_PublishPrinter As New ControlValue(Of Boolean)(False, NameOf(Check_PublishPrinter))

    'Radio_
    Public Property Radio_PoslePoiskActiveRevers As New ControlValue(Of Boolean)(True, NameOf(Radio_PoslePoiskActiveRevers))
    ''' <summary>
    ''' This pairs with the Revers option declared just above, which starts True, so this one starts
    ''' False and the pair has exactly one True default.
    ''' </summary>
    Public Property Radio_PoslePoiskActiveCAD As New ControlValue(Of Boolean)(False, NameOf(Radio_PoslePoiskActiveCAD))

    ''' <summary>
    ''' In this pair the default is reversed: the CAD option starts True and the Revers option
    ''' starts False.
    ''' </summary>
    Public Property Radio_VidelitActiveRevers As New ControlValue(Of Boolean)(False, NameOf(Radio_VidelitActiveRevers))
    Public Property Radio_VidelitActiveCAD As New ControlValue(Of Boolean)(True, NameOf(Radio_VidelitActiveCAD))

    ''' <summary>
    ''' As in the first pair, Revers starts True and CAD starts False.
    ''' </summary>
    Public Property Radio_NeVidelitActiveRevers As New ControlValue(Of Boolean)(True, NameOf(Radio_NeVidelitActiveRevers))
    Public Property Radio_NeVidelitActiveCAD As New ControlValue(Of Boolean)(False, NameOf(Radio_NeVidelitActiveCAD))

    ''' <summary>
    ''' This is a three-way group in which only the first option starts True. If a default is
    ''' changed, another member must be set False so the group still has exactly one True default.
    ''' </summary>
    Public Property Radio_ZamenaCpecSimvolNaSlech As New ControlValue(Of Boolean)(True, NameOf(Radio_ZamenaCpecSimvolNaSlech))
    Public Property Radio_ZamenaCpecSimvolNaProbel As New ControlValue(Of Boolean)(False, NameOf(Radio_ZamenaCpecSimvolNaProbel))
    Public Property Radio_UdalitCpecSimvol As New ControlValue(Of Boolean)(False, NameOf(Radio_UdalitCpecSimvol))

    ''' <summary>
    ''' Of these two options, the Print one starts True.
    ''' </summary>
    Public Property Radio_TablDragDropOpenFindPrint As New ControlValue(Of Boolean)(True, NameOf(Radio_TablDragDropOpenFindPrint))
    Public Property Radio_TablDragDropOpenFindPublish As New ControlValue(Of Boolean)(False, NameOf(Radio_TablDragDropOpenFindPublish))

    ''' <summary>
    ''' This is the only String setting. Its default is the text "2", not a number, so any code that
    ''' needs a number must convert it.
    ''' </summary>
    Public Property Text_VidelitAddNomerList As New ControlValue(Of String)("2", NameOf(Text_VidelitAddNomerList))
End Class
