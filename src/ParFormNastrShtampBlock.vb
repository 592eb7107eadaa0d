''' <summary>
''' Holds one set of settings values, each wrapped in a ControlValue that is built from a starting
''' value and the property's own name. There are no methods. All state is created by auto-property
''' initializers when an instance is constructed, so every new object starts from the defaults
''' written here. Properties come in groups: one Check_ flag per category, the numbered Text_ slots
''' for those categories, a lone layer-style string, and two runs of ten numbered Check_Atribut
''' flags and Text_ImiaAtribut strings. Each property is read-write, so a caller can replace a whole
''' ControlValue instance, not just change what it holds.
''' </summary>
Public Class ParFormNastrShtampBlock
    ''' <summary>
    ''' The first constructor argument is the starting value. The second comes from NameOf, which
    ''' the compiler turns into the property's identifier as a string. Renaming a property through
    ''' the IDE therefore keeps that string in step, which a hand-typed literal would not. Of the
    ''' flags on these lines, only Check_NomerLista, Check_VsegoListov and Check_Naimenovanie start
    ''' True; the other nine start False.
    ''' </summary>
    Public Property Check_Shifr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Shifr))
    Public Property Check_NomerLista As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_NomerLista))
    Public Property Check_VsegoListov As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_VsegoListov))
    Public Property Check_Naimenovanie As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_Naimenovanie))
    Public Property Check_NomerStranici As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_NomerStranici))
    Public Property Check_Revizia As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Revizia))
    Public Property Check_Izm As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Izm))
    ''' <summary>
    ''' These five flags have no numbered Text_ slot group matching their names. Every one of them
    ''' starts False, so a fresh instance has all of them off.
    ''' </summary>
    Public Property Check_ActivateLayoutPoiskAtribut As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_ActivateLayoutPoiskAtribut))
    Public Property Check_UchetVnechSsilki As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_UchetVnechSsilki))
    Public Property Check_IgnorSloiDinamicBloki As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_IgnorSloiDinamicBloki))
    Public Property Check_TolkoVneshiiRamka As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_TolkoVneshiiRamka))
    Public Property Check_PropuskAttributOnlyProbel As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_PropuskAttributOnlyProbel))
    ''' <summary>
    ''' Each category from Shifr through Revizia gets exactly four String slots. Slot 1 defaults to
    ''' a Cyrillic word and slot 2 to a Latin-script word. Slots 3 and 4 hold an empty string rather
    ''' than Nothing, so code reading them receives a String it can compare without a null check.
    ''' </summary>
    Public Property Text_ShifrAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Шифр", NameOf(Text_ShifrAtribut1))
    Public Property Text_ShifrAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Code", NameOf(Text_ShifrAtribut2))
    Public Property Text_ShifrAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_ShifrAtribut3))
    Public Property Text_ShifrAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_ShifrAtribut4))
    ''' <summary>
    ''' This group follows the same four-slot layout as the Shifr group above. That lets code
    ''' address any of these categories by the same slot numbers 1 to 4.
    ''' </summary>
    Public Property Text_NomerListaAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Лист", NameOf(Text_NomerListaAtribut1))
    Public Property Text_NomerListaAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Sheet", NameOf(Text_NomerListaAtribut2))
    Public Property Text_NomerListaAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_NomerListaAtribut3))
    Public Property Text_NomerListaAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_NomerListaAtribut4))
    Public Property Text_VsegoListovAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Листов", NameOf(Text_VsegoListovAtribut1))
    Public Property Text_VsegoListovAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Sheets", NameOf(Text_VsegoListovAtribut2))
    Public Property Text_VsegoListovAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_VsegoListovAtribut3))
    Public Property Text_VsegoListovAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_VsegoListovAtribut4))
    Public Property Text_NaimenovanieAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Наименование", NameOf(Text_NaimenovanieAtribut1))
    Public Property Text_NaimenovanieAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Name", NameOf(Text_NaimenovanieAtribut2))
    Public Property Text_NaimenovanieAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_NaimenovanieAtribut3))
    Public Property Text_NaimenovanieAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_NaimenovanieAtribut4))
    ''' <summary>
    ''' The NomerStranici and Revizia groups also keep the four-slot pattern. Their matching flags,
    ''' Check_NomerStranici and Check_Revizia, start False, so these defaults are present even while
    ''' the category is switched off.
    ''' </summary>
    Public Property Text_NomerStraniciAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Страница", NameOf(Text_NomerStraniciAtribut1))
    Public Property Text_NomerStraniciAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Page", NameOf(Text_NomerStraniciAtribut2))
    Public Property Text_NomerStraniciAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_NomerStraniciAtribut3))
    Public Property Text_NomerStraniciAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_NomerStraniciAtribut4))
    Public Property Text_ReviziaAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Ревизия", NameOf(Text_ReviziaAtribut1))
    Public Property Text_ReviziaAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Revision", NameOf(Text_ReviziaAtribut2))
    Public Property Text_ReviziaAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_ReviziaAtribut3))
    Public Property Text_ReviziaAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("", NameOf(Text_ReviziaAtribut4))
    ''' <summary>
    ''' The Izm group breaks the pattern: it has six slots instead of four. All six have non-empty
    ''' defaults, numbered 1 to 6 in order, and there is no Latin-script entry. Code that loops over
    ''' a fixed count of four would miss slots 5 and 6.
    ''' </summary>
    Public Property Text_IzmAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("Изм1", NameOf(Text_IzmAtribut1))
    Public Property Text_IzmAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("Изм2", NameOf(Text_IzmAtribut2))
    Public Property Text_IzmAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("Изм3", NameOf(Text_IzmAtribut3))
    Public Property Text_IzmAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("Изм4", NameOf(Text_IzmAtribut4))
    Public Property Text_IzmAtribut5 As ControlValue(Of String) = New ControlValue(Of String)("Изм5", NameOf(Text_IzmAtribut5))
    Public Property Text_IzmAtribut6 As ControlValue(Of String) = New ControlValue(Of String)("Изм6", NameOf(Text_IzmAtribut6))
    ''' <summary>
    ''' Unlike the groups above, this is a single String with no numbered siblings. Its default is
    ''' the non-empty text "Defpoints".
    ''' </summary>
    Public Property Text_BlokiIgnorSloi As ControlValue(Of String) = New ControlValue(Of String)("Defpoints", NameOf(Text_BlokiIgnorSloi))
    ''' <summary>
    ''' These flags are numbered 1 to 10, while the Text_ImiaAtribut strings below run from 0 to 9.
    ''' If the two runs are matched by position, the numbers differ by one. For example, the fifth
    ''' flag, Check_Atribut5, lines up with the fifth string, Text_ImiaAtribut4. All ten flags start
    ''' False.
    ''' </summary>
    Public Property Check_Atribut1 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut1))
    Public Property Check_Atribut2 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut2))
    Public Property Check_Atribut3 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut3))
    Public Property Check_Atribut4 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut4))
    Public Property Check_Atribut5 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut5))
    Public Property Check_Atribut6 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut6))
    Public Property Check_Atribut7 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut7))
    Public Property Check_Atribut8 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut8))
    Public Property Check_Atribut9 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut9))
    Public Property Check_Atribut10 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Atribut10))
    ''' <summary>
    ''' All ten name slots default to "-" rather than an empty string. An unset slot therefore still
    ''' holds a non-empty value, so a test for an empty string will not identify it as unset;
    ''' compare against "-" instead.
    ''' </summary>
    Public Property Text_ImiaAtribut0 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut0))
    Public Property Text_ImiaAtribut1 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut1))
    Public Property Text_ImiaAtribut2 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut2))
    Public Property Text_ImiaAtribut3 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut3))
    Public Property Text_ImiaAtribut4 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut4))
    Public Property Text_ImiaAtribut5 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut5))
    Public Property Text_ImiaAtribut6 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut6))
    Public Property Text_ImiaAtribut7 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut7))
    Public Property Text_ImiaAtribut8 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut8))
    Public Property Text_ImiaAtribut9 As ControlValue(Of String) = New ControlValue(Of String)("-", NameOf(Text_ImiaAtribut9))
End Class
