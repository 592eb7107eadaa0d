''' <summary>
''' Holds a flat set of settings as auto-implemented properties, each a ControlValue built from a
''' value of its type parameter (String or Boolean) and a string that repeats the property's own
''' name. The class has no methods or logic. Every property is created by its New initializer when a
''' ParFormPrint is constructed, so each instance gets its own ControlValue objects. Numeric-looking
''' entries (the Text_ values, Combo_Dopusk) are stored as strings, so any parsing falls to the code
''' that reads them, and the public setters let a caller swap a whole ControlValue.
''' </summary>
Public Class ParFormPrint

    ''' <summary>
    ''' Mnu_ProfilCombo and Combo_Shabloni below are both given the same string "Start", so code
    ''' comparing the two sees them equal at construction.
    ''' </summary>
    Public Property Mnu_ProfilCombo As New ControlValue(Of String)("Start", "Mnu_ProfilCombo")
    Public Property Combo_VersiaCAD As New ControlValue(Of String)("AutoCAD", "Combo_VersiaCAD")
    Public Property Combo_NomerAutoCAD As New ControlValue(Of String)("Auto", "Combo_NomerAutoCAD")
    ''' <summary>
    ''' Of Radio_DokumentActiv, Radio_DokumentAll and Radio_PoiskVPapke, only the first is passed
    ''' True, so exactly one of the three is set when the instance is created.
    ''' </summary>
    Public Property Radio_DokumentActiv As New ControlValue(Of Boolean)(True, "Radio_DokumentActiv")
    Public Property Radio_DokumentAll As New ControlValue(Of Boolean)(False, "Radio_DokumentAll")
    Public Property Radio_PoiskVPapke As New ControlValue(Of Boolean)(False, "Radio_PoiskVPapke")
    Public Property Check_VModeli As New ControlValue(Of Boolean)(True, "Check_VModeli")
    Public Property Check_VListe As New ControlValue(Of Boolean)(True, "Check_VListe")
    Public Property Check_VAktivnoiVkladke As New ControlValue(Of Boolean)(False, "Check_VAktivnoiVkladke")
    ''' <summary>
    ''' Text_ActivMashtab is the string "1", not a number; a reader must convert it before doing
    ''' arithmetic with it.
    ''' </summary>
    Public Property Text_ActivMashtab As New ControlValue(Of String)("1", "Text_ActivMashtab")
    ''' <summary>
    ''' Text_Mashtab1 to Text_Mashtab5 are given the rising strings "5", "10", "20", "50" and "100",
    ''' and each pairs by its trailing digit with Check_Mashtab1 to Check_Mashtab5, which all start
    ''' False.
    ''' </summary>
    Public Property Text_Mashtab1 As New ControlValue(Of String)("5", "Text_Mashtab1")
    Public Property Text_Mashtab2 As New ControlValue(Of String)("10", "Text_Mashtab2")
    Public Property Text_Mashtab3 As New ControlValue(Of String)("20", "Text_Mashtab3")
    Public Property Text_Mashtab4 As New ControlValue(Of String)("50", "Text_Mashtab4")
    Public Property Text_Mashtab5 As New ControlValue(Of String)("100", "Text_Mashtab5")
    Public Property Check_Mashtab1 As New ControlValue(Of Boolean)(False, "Check_Mashtab1")
    Public Property Check_Mashtab2 As New ControlValue(Of Boolean)(False, "Check_Mashtab2")
    Public Property Check_Mashtab3 As New ControlValue(Of Boolean)(False, "Check_Mashtab3")
    Public Property Check_Mashtab4 As New ControlValue(Of Boolean)(False, "Check_Mashtab4")
    Public Property Check_Mashtab5 As New ControlValue(Of Boolean)(False, "Check_Mashtab5")
    ''' <summary>
    ''' Radio_PolniiPoisk starts True and Radio_BistriiPoisk False, so exactly one of this pair is
    ''' set.
    ''' </summary>
    Public Property Radio_PolniiPoisk As New ControlValue(Of Boolean)(True, "Radio_PolniiPoisk")
    Public Property Radio_BistriiPoisk As New ControlValue(Of Boolean)(False, "Radio_BistriiPoisk")
    Public Property Check_VSloe As New ControlValue(Of Boolean)(False, "Check_VSloe")
    ''' <summary>
    ''' Combo_ImiaSloyRamka holds "RAMKA" while Text_NameBlock holds "Ramka"; the two strings differ
    ''' only in letter case.
    ''' </summary>
    Public Property Combo_ImiaSloyRamka As New ControlValue(Of String)("RAMKA", "Combo_ImiaSloyRamka")
    Public Property Check_PoiskPoliLinii As New ControlValue(Of Boolean)(True, "Check_PoiskPoliLinii")
    Public Property Check_PoiskOtrezkiVramki As New ControlValue(Of Boolean)(False, "Check_PoiskOtrezkiVramki")
    Public Property Check_PoiskVIEWPORT As New ControlValue(Of Boolean)(False, "Check_PoiskVIEWPORT")
    Public Property Check_PoiskProxy As New ControlValue(Of Boolean)(False, "Check_PoiskProxy")
    Public Property Check_UchetBloki As New ControlValue(Of Boolean)(False, "Check_UchetBloki")
    Public Property Check_PoiskTable As New ControlValue(Of Boolean)(False, "Check_PoiskTable")
    Public Property Check_UchetSPDS As New ControlValue(Of Boolean)(False, "Check_UchetSPDS")
    Public Property Check_TolkoZamknutai As New ControlValue(Of Boolean)(False, "Check_TolkoZamknutai")
    Public Property Check_PoiskReversObject As New ControlValue(Of Boolean)(False, "Check_PoiskReversObject")
    Public Property Check_MashtabPoBlock As New ControlValue(Of Boolean)(False, "Check_MashtabPoBlock")
    Public Property Check_BlockPoGabaritu As New ControlValue(Of Boolean)(False, "Check_BlockPoGabaritu")
    Public Property Check_UchetVlojeniiBloki As New ControlValue(Of Boolean)(False, "Check_UchetVlojeniiBloki")
    Public Property Check_UchetDinamicBloki As New ControlValue(Of Boolean)(False, "Check_UchetDinamicBloki")
    Public Property Check_TolkoSAtributami As New ControlValue(Of Boolean)(False, "Check_TolkoSAtributami")
    Public Property Check_TolkoSNameBlock As New ControlValue(Of Boolean)(False, "Check_TolkoSNameBlock")
    Public Property Text_NameBlock As New ControlValue(Of String)("Ramka", "Text_NameBlock")
    ''' <summary>
    ''' From here through Radio_SortirovkaByLine, Radio_SortirovkaYX is the only entry passed True.
    ''' </summary>
    Public Property Radio_SortirovkaYX As New ControlValue(Of Boolean)(True, "Radio_SortirovkaYX")
    Public Property Radio_SortirovkaXY As New ControlValue(Of Boolean)(False, "Radio_SortirovkaXY")
    Public Property Radio_SortirovkaYX2 As New ControlValue(Of Boolean)(False, "Radio_SortirovkaYX2")
    Public Property Radio_SortirovkaXY2 As New ControlValue(Of Boolean)(False, "Radio_SortirovkaXY2")
    Public Property Radio_SortirovkaByLine As New ControlValue(Of Boolean)(False, "Radio_SortirovkaByLine")
    ''' <summary>
    ''' Radio_SortirovkaByLineGorVprav starts True and Radio_SortirovkaByLineVertVniz False, a
    ''' second True value among the Radio_Sortirovka entries besides Radio_SortirovkaYX.
    ''' </summary>
    Public Property Radio_SortirovkaByLineGorVprav As New ControlValue(Of Boolean)(True, "Radio_SortirovkaByLineGorVprav")
    Public Property Radio_SortirovkaByLineVertVniz As New ControlValue(Of Boolean)(False, "Radio_SortirovkaByLineVertVniz")
    ''' <summary>
    ''' Radio_SortirovkaList through Radio_SortirovkaVkladka are all passed False.
    ''' </summary>
    Public Property Radio_SortirovkaList As New ControlValue(Of Boolean)(False, "Radio_SortirovkaList")
    Public Property Radio_SortirovkaStranica As New ControlValue(Of Boolean)(False, "Radio_SortirovkaStranica")
    Public Property Radio_SortirovkaFormat As New ControlValue(Of Boolean)(False, "Radio_SortirovkaFormat")
    Public Property Radio_SortirovkaСolumns As New ControlValue(Of Boolean)(False, "Radio_SortirovkaСolumns")
    Public Property Radio_SortirovkaVkladka As New ControlValue(Of Boolean)(False, "Radio_SortirovkaVkladka")
    ''' <summary>
    ''' Of this pair, only Check_SortirovkaPoNizu starts True.
    ''' </summary>
    Public Property Check_SortirovkaPoVerhu As New ControlValue(Of Boolean)(False, "Check_SortirovkaPoVerhu")
    Public Property Check_SortirovkaPoNizu As New ControlValue(Of Boolean)(True, "Check_SortirovkaPoNizu")
    ''' <summary>
    ''' Combo_Dopusk is the string "0" rather than a number, so it must be parsed before any numeric
    ''' comparison.
    ''' </summary>
    Public Property Combo_Dopusk As New ControlValue(Of String)("0", "Combo_Dopusk")
    Public Property Check_UchetImeniSort As New ControlValue(Of Boolean)(False, "Check_UchetImeniSort")
    Public Property Check_UchetShifrSort As New ControlValue(Of Boolean)(False, "Check_UchetShifrSort")
    ''' <summary>
    ''' Radio_SortirovkaLayoutByOrder starts True and Radio_SortirovkaLayoutByName False, so exactly
    ''' one of this pair is set.
    ''' </summary>
    Public Property Radio_SortirovkaLayoutByOrder As New ControlValue(Of Boolean)(True, "Radio_SortirovkaLayoutByOrder")
    Public Property Radio_SortirovkaLayoutByName As New ControlValue(Of Boolean)(False, "Radio_SortirovkaLayoutByName")
    Public Property Combo_Shabloni As New ControlValue(Of String)("Start", "Combo_Shabloni")
    ''' <summary>
    ''' Every Check_ entry from here through Check_UshotProzrachnost is passed False.
    ''' </summary>
    Public Property Check_AutoFolderPrint As New ControlValue(Of Boolean)(False, "Check_AutoFolderPrint")
    Public Property Check_DeystvieStart As New ControlValue(Of Boolean)(False, "Check_DeystvieStart")
    Public Property Check_DobavitVtablicu As New ControlValue(Of Boolean)(False, "Check_DobavitVtablicu")
    Public Property Check_Zadanie As New ControlValue(Of Boolean)(False, "Check_Zadanie")
    Public Property Check_PublishByFile As New ControlValue(Of Boolean)(False, "Check_PublishByFile")
    Public Property Check_PublishByZadanie As New ControlValue(Of Boolean)(False, "Check_PublishByZadanie")
    Public Property Check_PublishByLine As New ControlValue(Of Boolean)(False, "Check_PublishByLine")
    Public Property Check_UshotProzrachnost As New ControlValue(Of Boolean)(False, "Check_UshotProzrachnost")
    ''' <summary>
    ''' Text_PrintCopy is the string "1" and, like the other Text_ entries, must be converted before
    ''' numeric use.
    ''' </summary>
    Public Property Text_PrintCopy As New ControlValue(Of String)("1", "Text_PrintCopy")
End Class
