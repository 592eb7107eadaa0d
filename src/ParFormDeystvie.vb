''' <summary>
''' Holds the settings for four groups of actions, named by the prefixes PeredPoisk, PoslePoisk,
''' PeredPrint and PoslePrint, as a flat set of read-write ControlValue properties. Each property is
''' created with its default value and with its own property name, taken through NameOf. Every group
''' repeats one pattern: an on/off Check flag, sometimes followed by a pair of Radio values, and
''' Text values for file paths, start commands or a command line. The class has no methods and no
''' logic of its own, so it only supplies initial values and names.
''' </summary>
Public Class ParFormDeystvie
    ''' <summary>
    ''' Four master Check flags, two here and two just below, all default to False. They are
    ''' separate objects from the per-group Check flags, and nothing in this class makes a group
    ''' flag depend on its master flag.
    ''' </summary>
    Public Property Check_StartPeredPoisk As New ControlValue(Of Boolean)(False, NameOf(Check_StartPeredPoisk))
    Public Property Check_StartPoslePoisk As New ControlValue(Of Boolean)(False, NameOf(Check_StartPoslePoisk))

    ''' <summary>
    ''' The Print pair mirrors the Poisk pair above and likewise starts off.
    ''' </summary>
    Public Property Check_StartPeredPrint As New ControlValue(Of Boolean)(False, NameOf(Check_StartPeredPrint))
    Public Property Check_StartPoslePrint As New ControlValue(Of Boolean)(False, NameOf(Check_StartPoslePrint))

    ''' <summary>
    ''' Each optional action in a group is a Check flag that defaults to False, together with the
    ''' values it uses. Those values keep their defaults even while the flag is off.
    ''' </summary>
    Public Property Check_PeredPoiskVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskVidelitRamki))
    ''' <summary>
    ''' In a Radio pair the first value defaults to True and the second to False, so a fresh
    ''' instance has exactly one of the two set. Both are independent ControlValue objects, and
    ''' nothing here keeps them opposite after either one changes.
    ''' </summary>
    Public Property Radio_PeredPoiskVidelitRamki As New ControlValue(Of Boolean)(True, NameOf(Radio_PeredPoiskVidelitRamki))
    Public Property Radio_PeredPoiskNEVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Radio_PeredPoiskNEVidelitRamki))

    ''' <summary>
    ''' The viewports Check flag and its ON/OFF Radio pair follow the same layout as the frame
    ''' settings just above.
    ''' </summary>
    Public Property Check_PeredPoiskViewports As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskViewports))
    ''' <summary>
    ''' This pair has the same True/False default split as the one above, with ON as the initial
    ''' choice.
    ''' </summary>
    Public Property Radio_PeredPoiskViewportsON As New ControlValue(Of Boolean)(True, NameOf(Radio_PeredPoiskViewportsON))
    Public Property Radio_PeredPoiskViewportsOFF As New ControlValue(Of Boolean)(False, NameOf(Radio_PeredPoiskViewportsOFF))


    ''' <summary>
    ''' A Lisp slot carries three values: the enable flag, a file path and a start command string.
    ''' </summary>
    Public Property Check_PeredPoiskLisp1 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskLisp1))
    ''' <summary>
    ''' Both Lisp file slots in every group default to the same path. Enabling a slot without
    ''' editing its path therefore leaves it on that shared default.
    ''' </summary>
    Public Property Text_PeredPoiskPutLispFile1 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PeredPoiskPutLispFile1))
    ''' <summary>
    ''' The start command defaults to an empty string in every group and slot.
    ''' </summary>
    Public Property Text_PeredPoiskCommandStartLisp1 As New ControlValue(Of String)("", NameOf(Text_PeredPoiskCommandStartLisp1))

    ''' <summary>
    ''' The second Lisp slot is a full copy of the first with its own three values, so the two slots
    ''' can be set independently.
    ''' </summary>
    Public Property Check_PeredPoiskLisp2 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskLisp2))
    Public Property Text_PeredPoiskPutLispFile2 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PeredPoiskPutLispFile2))
    Public Property Text_PeredPoiskCommandStartLisp2 As New ControlValue(Of String)("", NameOf(Text_PeredPoiskCommandStartLisp2))

    ''' <summary>
    ''' Unlike the Lisp slots, Script slots have only a flag and a file path, with no start command.
    ''' Both slots default to the same .scr path.
    ''' </summary>
    Public Property Check_PeredPoiskScript1 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskScript1))
    Public Property Text_PeredPoiskPutScriptFile1 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PeredPoiskPutScriptFile1))
    Public Property Check_PeredPoiskScript2 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskScript2))
    Public Property Text_PeredPoiskPutScriptFile2 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PeredPoiskPutScriptFile2))

    ''' <summary>
    ''' The command-line action is one flag plus one long string.
    ''' </summary>
    Public Property Check_PeredPoiskComStr As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPoiskComStr))
    ''' <summary>
    ''' The default command string is one literal repeated verbatim in all four groups. Changing the
    ''' default here does not change it in the other groups, and the literal is stored exactly as
    ''' written, including the repeated ETOINTER token between commands.
    ''' </summary>
    Public Property Text_PeredPoiskComStrText As New ControlValue(Of String)("_.-layer _make RAMKAETOINTERETOINTER_.-layer _Color 3ETOINTERETOINTERETOINTER_.-layer _Ltype ContinuousETOINTERETOINTERETOINTER_.lweight 0.25 _.pline 0,0 0,297 420,297 420,0 _CloseETOINTER_.line 0,0 420,297ETOINTERETOINTER_.mtext 210,148.5 _justify _MC 180,145 www.cadsample.exampleETOINTERETOINTER_.text 30,50 3.5 www.cadsample.exampleETOINTER_.pline 0,0 0,100 100,100 100,0 _Close _.zoom _allETOINTER", NameOf(Text_PeredPoiskComStrText))

    '--------------------------------------------------------------------------------------------


    Public Property Check_PoslePoiskVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskVidelitRamki))
    ''' <summary>
    ''' The PoslePoisk group opens with the same frame and viewport Radio pairs as PeredPoisk, with
    ''' the same True/False defaults.
    ''' </summary>
    Public Property Radio_PoslePoiskVidelitRamki As New ControlValue(Of Boolean)(True, NameOf(Radio_PoslePoiskVidelitRamki))
    Public Property Radio_PoslePoiskNEVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Radio_PoslePoiskNEVidelitRamki))

    ''' <summary>
    ''' The viewport pair again starts with ON selected and OFF cleared.
    ''' </summary>
    Public Property Check_PoslePoiskViewports As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskViewports))
    Public Property Radio_PoslePoiskViewportsON As New ControlValue(Of Boolean)(True, NameOf(Radio_PoslePoiskViewportsON))
    Public Property Radio_PoslePoiskViewportsOFF As New ControlValue(Of Boolean)(False, NameOf(Radio_PoslePoiskViewportsOFF))

    ''' <summary>
    ''' A CreateNewString flag exists in the PoslePoisk, PeredPrint and PoslePrint groups but not in
    ''' PeredPoisk. It has no companion value and defaults to False.
    ''' </summary>
    Public Property Check_PoslePoiskCreateNewString As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskCreateNewString))

    ''' <summary>
    ''' From here on, the Lisp, Script and command-line values repeat the PeredPoisk block one for
    ''' one, with identical defaults.
    ''' </summary>
    Public Property Check_PoslePoiskLisp1 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskLisp1))
    Public Property Text_PoslePoiskPutLispFile1 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PoslePoiskPutLispFile1))
    Public Property Text_PoslePoiskCommandStartLisp1 As New ControlValue(Of String)("", NameOf(Text_PoslePoiskCommandStartLisp1))

    Public Property Check_PoslePoiskLisp2 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskLisp2))
    Public Property Text_PoslePoiskPutLispFile2 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PoslePoiskPutLispFile2))
    Public Property Text_PoslePoiskCommandStartLisp2 As New ControlValue(Of String)("", NameOf(Text_PoslePoiskCommandStartLisp2))

    Public Property Check_PoslePoiskScript1 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskScript1))
    Public Property Text_PoslePoiskPutScriptFile1 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PoslePoiskPutScriptFile1))
    Public Property Check_PoslePoiskScript2 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskScript2))
    Public Property Text_PoslePoiskPutScriptFile2 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PoslePoiskPutScriptFile2))

    Public Property Check_PoslePoiskComStr As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskComStr))
    ''' <summary>
    ''' This is a separate copy of the same default command literal, so edits to one group's string
    ''' leave the others untouched.
    ''' </summary>
    Public Property Text_PoslePoiskComStrText As New ControlValue(Of String)("_.-layer _make RAMKAETOINTERETOINTER_.-layer _Color 3ETOINTERETOINTERETOINTER_.-layer _Ltype ContinuousETOINTERETOINTERETOINTER_.lweight 0.25 _.pline 0,0 0,297 420,297 420,0 _CloseETOINTER_.line 0,0 420,297ETOINTERETOINTER_.mtext 210,148.5 _justify _MC 180,145 www.cadsample.exampleETOINTERETOINTER_.text 30,50 3.5 www.cadsample.exampleETOINTER_.pline 0,0 0,100 100,100 100,0 _Close _.zoom _allETOINTER", NameOf(Text_PoslePoiskComStrText))

    '--------------------------------------------------------------------------------------------------

    Public Property Check_PoslePoiskZadanieByFormat As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskZadanieByFormat))
    ''' <summary>
    ''' The ZadanieByFormat and StartPrintPublish flags belong only to the PoslePoisk group and have
    ''' no counterparts in the Print groups.
    ''' </summary>
    Public Property Check_PoslePoiskStartPrintPublish As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePoiskStartPrintPublish))
    ''' <summary>
    ''' This Radio pair chooses between Print and Publish, with Print as the initial choice.
    ''' </summary>
    Public Property Radio_PoslePoiskStartPrint As New ControlValue(Of Boolean)(True, NameOf(Radio_PoslePoiskStartPrint))
    Public Property Radio_PoslePoiskStartPublish As New ControlValue(Of Boolean)(False, NameOf(Radio_PoslePoiskStartPublish))

    '-------------------------------------------------------------------------------------------

    Public Property Check_PeredPrintVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintVidelitRamki))
    ''' <summary>
    ''' The PeredPrint group follows the PoslePoisk layout (frames, viewports, CreateNewString, two
    ''' Lisp slots, two Script slots and a command line) but has no Print/Publish choice and no
    ''' ZadanieByFormat flag.
    ''' </summary>
    Public Property Radio_PeredPrintVidelitRamki As New ControlValue(Of Boolean)(True, NameOf(Radio_PeredPrintVidelitRamki))
    Public Property Radio_PeredPrintNEVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Radio_PeredPrintNEVidelitRamki))

    Public Property Check_PeredPrintViewports As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintViewports))
    Public Property Radio_PeredPrintViewportsON As New ControlValue(Of Boolean)(True, NameOf(Radio_PeredPrintViewportsON))
    Public Property Radio_PeredPrintViewportsOFF As New ControlValue(Of Boolean)(False, NameOf(Radio_PeredPrintViewportsOFF))

    Public Property Check_PeredPrintCreateNewString As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintCreateNewString))

    Public Property Check_PeredPrintLisp1 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintLisp1))
    Public Property Text_PeredPrintPutLispFile1 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PeredPrintPutLispFile1))
    Public Property Text_PeredPrintCommandStartLisp1 As New ControlValue(Of String)("", NameOf(Text_PeredPrintCommandStartLisp1))

    Public Property Check_PeredPrintLisp2 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintLisp2))
    Public Property Text_PeredPrintPutLispFile2 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PeredPrintPutLispFile2))
    Public Property Text_PeredPrintCommandStartLisp2 As New ControlValue(Of String)("", NameOf(Text_PeredPrintCommandStartLisp2))

    Public Property Check_PeredPrintScript1 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintScript1))
    Public Property Text_PeredPrintPutScriptFile1 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PeredPrintPutScriptFile1))
    Public Property Check_PeredPrintScript2 As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintScript2))
    Public Property Text_PeredPrintPutScriptFile2 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PeredPrintPutScriptFile2))

    Public Property Check_PeredPrintComStr As New ControlValue(Of Boolean)(False, NameOf(Check_PeredPrintComStr))
    ''' <summary>
    ''' This is the third copy of the default command literal, with the same text as the PeredPoisk
    ''' and PoslePoisk versions.
    ''' </summary>
    Public Property Text_PeredPrintComStrText As New ControlValue(Of String)("_.-layer _make RAMKAETOINTERETOINTER_.-layer _Color 3ETOINTERETOINTERETOINTER_.-layer _Ltype ContinuousETOINTERETOINTERETOINTER_.lweight 0.25 _.pline 0,0 0,297 420,297 420,0 _CloseETOINTER_.line 0,0 420,297ETOINTERETOINTER_.mtext 210,148.5 _justify _MC 180,145 www.cadsample.exampleETOINTERETOINTER_.text 30,50 3.5 www.cadsample.exampleETOINTER_.pline 0,0 0,100 100,100 100,0 _Close _.zoom _allETOINTER", NameOf(Text_PeredPrintComStrText))
    '-------------------------------------------------------------------------------------------

    Public Property Check_PoslePrintVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintVidelitRamki))
    ''' <summary>
    ''' The PoslePrint group repeats the PeredPrint layout exactly, property for property and
    ''' default for default.
    ''' </summary>
    Public Property Radio_PoslePrintVidelitRamki As New ControlValue(Of Boolean)(True, NameOf(Radio_PoslePrintVidelitRamki))
    Public Property Radio_PoslePrintNEVidelitRamki As New ControlValue(Of Boolean)(False, NameOf(Radio_PoslePrintNEVidelitRamki))

    Public Property Check_PoslePrintViewports As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintViewports))
    Public Property Radio_PoslePrintViewportsON As New ControlValue(Of Boolean)(True, NameOf(Radio_PoslePrintViewportsON))
    Public Property Radio_PoslePrintViewportsOFF As New ControlValue(Of Boolean)(False, NameOf(Radio_PoslePrintViewportsOFF))

    Public Property Check_PoslePrintCreateNewString As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintCreateNewString))

    Public Property Check_PoslePrintLisp1 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintLisp1))
    Public Property Text_PoslePrintPutLispFile1 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PoslePrintPutLispFile1))
    Public Property Text_PoslePrintCommandStartLisp1 As New ControlValue(Of String)("", NameOf(Text_PoslePrintCommandStartLisp1))

    Public Property Check_PoslePrintLisp2 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintLisp2))
    Public Property Text_PoslePrintPutLispFile2 As New ControlValue(Of String)("C:\test.lsp", NameOf(Text_PoslePrintPutLispFile2))
    Public Property Text_PoslePrintCommandStartLisp2 As New ControlValue(Of String)("", NameOf(Text_PoslePrintCommandStartLisp2))

    Public Property Check_PoslePrintScript1 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintScript1))
    Public Property Text_PoslePrintPutScriptFile1 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PoslePrintPutScriptFile1))
    Public Property Check_PoslePrintScript2 As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintScript2))
    Public Property Text_PoslePrintPutScriptFile2 As New ControlValue(Of String)("C:\test.scr", NameOf(Text_PoslePrintPutScriptFile2))

    ''' <summary>
    ''' This is the last command-line pair. Every Check flag in the class, this one included, starts
    ''' as False, so a new instance has all of them off.
    ''' </summary>
    Public Property Check_PoslePrintComStr As New ControlValue(Of Boolean)(False, NameOf(Check_PoslePrintComStr))
    ''' <summary>
    ''' Each default is passed together with the property's NameOf name, so renaming a property also
    ''' changes the name string handed to its ControlValue.
    ''' </summary>
    Public Property Text_PoslePrintComStrText As New ControlValue(Of String)("_.-layer _make RAMKAETOINTERETOINTER_.-layer _Color 3ETOINTERETOINTERETOINTER_.-layer _Ltype ContinuousETOINTERETOINTERETOINTER_.lweight 0.25 _.pline 0,0 0,297 420,297 420,0 _CloseETOINTER_.line 0,0 420,297ETOINTERETOINTER_.mtext 210,148.5 _justify _MC 180,145 www.cadsample.exampleETOINTERETOINTER_.text 30,50 3.5 www.cadsample.exampleETOINTER_.pline 0,0 0,100 100,100 100,0 _Close _.zoom _allETOINTER", NameOf(Text_PoslePrintComStrText))

End Class
