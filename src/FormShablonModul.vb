' Keeps named tables of sheet sizes for the form's grid. Template names are stored in
' ShablonList.ini under keys 0, 1, 2…, and each template's rows go in ShablonTabl.ini, in a
' section named after the template, with one key per row and cells joined by ";:;". The preset
' routines fill the grid with fixed size lists. Add and delete keep the FormShablon and FormPrint
' combo boxes in the same order and rewrite the whole list section. GetMinRazmerVsehShablonov
' scans every stored template to collect sizes, and FunctionShablonGetStringFormat matches one
' frame size against the rows in the grid. Every routine runs under On Error Resume Next, so a
' failing statement is skipped and execution carries on with the next one.
Imports System.IO
Imports System.IO.File
Imports jalrorio.torvolio

Module FormShablonModul
    ''' <summary>
    ''' AddShablon clears this flag while it adds and selects a new template name, then sets it
    ''' again. Its starting value is False.
    ''' </summary>
    Public MoznoIzmenitShablon As Boolean = False
    ''' <summary>
    ''' Filled by GetMinRazmerVsehShablonov with width plus height for each stored row, then trimmed
    ''' to the number of rows actually read.
    ''' </summary>
    Public RazmerDlinaVsehShablonov() As Double
    ''' <summary>
    ''' Set from Text_DopuskRazmerovRamok each time GetMinRazmerVsehShablonov runs.
    ''' </summary>
    Public DopuskShablonov As Double
    ''' <summary>
    ''' This file holds one section of template names keyed by their combo box index, with "Start"
    ''' at key 0.
    ''' </summary>
    Public NameIniFileShablonListIni$ = "ShablonList.ini"
    Public NameSectionShablonListIni$ = "ListNameShablon"
    ''' <summary>
    ''' This file has one section per template name, keyed by grid row index, with each value
    ''' holding the row's cells joined by ";:;".
    ''' </summary>
    Public NameIniFileShablonTablIni$ = "ShablonTabl.ini"
    Public ShablonViborParamMashtab$ = ""
    Public ShablonViborParamCentrirovat$ = ""
    Public ShablonViborParamPerevorot$ = ""
    Public ShablonViborParamPrirost$ = ""
    ''' <summary>
    ''' These column indices follow the order of the values in every preset row: number, format
    ''' name, width, height, printer, sheet, style, scale, offset, flip and increment.
    ''' </summary>
    Public ShabColumnNomer% = 0
    Public ShabColumnFormat% = 1
    Public ShabColumnSirina% = 2
    Public ShabColumnVisota% = 3
    Public ShabColumnPrinter% = 4
    Public ShabColumnList% = 5
    Public ShabColumnStyle% = 6
    Public ShabColumnScale% = 7
    Public ShabColumnSmechenie% = 8
    Public ShabColumnPerevorot% = 9
    Public ShabColumnPrirost% = 10
    ''' <summary>
    ''' The large start value means no row has been read yet. It is returned unchanged if no stored
    ''' row parses.
    ''' </summary>
    Public MinRazmerVsehShablonov As Double = 1000000.0
    Public ListAllRazmerovVsehShablonov As New List(Of Double)
    ''' <summary>
    ''' Holds the same sizes as the list above, rounded by CInt but kept as Double values.
    ''' </summary>
    Public ListAllRazmerovVsehShablonovInt As New List(Of Double)

    ''' <summary>
    ''' Replaces the grid with 24 fixed rows. Width is always the longer side, in millimetres.
    ''' Multiples of a size lengthen the long side; for example, A4x3 is 3 × 210 = 630 by 297. Every
    ''' row gets the same printer and style, the localized scale and centre texts, and "0" for flip
    ''' and increment.
    ''' </summary>
    Sub SetTablicaAutoCAD()
        ' If one Add fails, the rows after it are still added.
        On Error Resume Next
        With FormShablon.Tablica
            .Rows.Clear()
            .Rows.Add({"1", "A0", "1189", "841", "DWG To PDF.pc3", "A0", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"2", "A0x2", "1682", "1189", "DWG To PDF.pc3", "A0x2", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"3", "A0x3", "2523", "1189", "DWG To PDF.pc3", "A0x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"4", "A1", "841", "594", "DWG To PDF.pc3", "A1", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"5", "A1x3", "1783", "841", "DWG To PDF.pc3", "A1x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"6", "A1x4", "2378", "841", "DWG To PDF.pc3", "A1x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"7", "A2", "594", "420", "DWG To PDF.pc3", "A2", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"8", "A2x3", "1261", "594", "DWG To PDF.pc3", "A2x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"9", "A2x4", "1682", "594", "DWG To PDF.pc3", "A2x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"10", "A2x5", "2102", "594", "DWG To PDF.pc3", "A2x5", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"11", "A3", "420", "297", "DWG To PDF.pc3", "A3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"12", "A3x3", "891", "420", "DWG To PDF.pc3", "A3x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"13", "A3x4", "1189", "420", "DWG To PDF.pc3", "A3x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"14", "A3x5", "1486", "420", "DWG To PDF.pc3", "A3x5", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"15", "A3x6", "1783", "420", "DWG To PDF.pc3", "A3x6", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"16", "A3x7", "2080", "420", "DWG To PDF.pc3", "A3x7", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"17", "A4", "297", "210", "DWG To PDF.pc3", "A4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"18", "A4x3", "630", "297", "DWG To PDF.pc3", "A4x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"19", "A4x4", "841", "297", "DWG To PDF.pc3", "A4x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"20", "A4x5", "1051", "297", "DWG To PDF.pc3", "A4x5", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"21", "A4x6", "1261", "297", "DWG To PDF.pc3", "A4x6", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"22", "A4x7", "1471", "297", "DWG To PDF.pc3", "A4x7", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"23", "A4x8", "1682", "297", "DWG To PDF.pc3", "A4x8", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"24", "A4x9", "1892", "297", "DWG To PDF.pc3", "A4x9", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
        End With

    End Sub

    ''' <summary>
    ''' Lists each of the 24 sizes twice, giving 48 rows. The "-g" row has width greater than
    ''' height, and its sheet name ends in "_L". The "-v" row swaps width and height. This lets
    ''' FunctionShablonGetStringFormat tell the two orientations apart when it checks the exact
    ''' direction first.
    ''' </summary>
    Sub SetTablicaNanoCAD()
        On Error Resume Next
        With FormShablon.Tablica
            .Rows.Clear()
            .Rows.Add({"1", "A0-g", "1189", "841", "Встроенный PDF-принтер", "ISO A0_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"2", "A0-v", "841", "1189", "Встроенный PDF-принтер", "ISO A0", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"3", "A0x2-g", "1682", "1189", "Встроенный PDF-принтер", "A0x2_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"4", "A0x2-v", "1189", "1682", "Встроенный PDF-принтер", "A0x2", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"5", "A0x3-g", "2523", "1189", "Встроенный PDF-принтер", "A0x3_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"6", "A0x3-v", "1189", "2523", "Встроенный PDF-принтер", "A0x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"7", "A1-g", "841", "594", "Встроенный PDF-принтер", "ISO A1_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"8", "A1-v", "594", "841", "Встроенный PDF-принтер", "ISO A1", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"9", "A1x3-g", "1783", "841", "Встроенный PDF-принтер", "A1x3_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"10", "A1x3-v", "841", "1783", "Встроенный PDF-принтер", "A1x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"11", "A1x4-g", "2378", "841", "Встроенный PDF-принтер", "A1x4_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"12", "A1x4-v", "841", "2378", "Встроенный PDF-принтер", "A1x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"13", "A2-g", "594", "420", "Встроенный PDF-принтер", "ISO A2_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"14", "A2-v", "420", "594", "Встроенный PDF-принтер", "ISO A2", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"15", "A2x3-g", "1261", "594", "Встроенный PDF-принтер", "A2x3_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"16", "A2x3-v", "594", "1261", "Встроенный PDF-принтер", "A2x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"17", "A2x4-g", "1682", "594", "Встроенный PDF-принтер", "A2x4_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"18", "A2x4-v", "594", "1682", "Встроенный PDF-принтер", "A2x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"19", "A2x5-g", "2102", "594", "Встроенный PDF-принтер", "A2x5_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"20", "A2x5-v", "594", "2102", "Встроенный PDF-принтер", "A2x5", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})

            .Rows.Add({"21", "A3-g", "420", "297", "Встроенный PDF-принтер", "ISO A3_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"22", "A3-v", "297", "420", "Встроенный PDF-принтер", "ISO A3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"23", "A3x3-g", "891", "420", "Встроенный PDF-принтер", "A3x3_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"24", "A3x3-v", "420", "891", "Встроенный PDF-принтер", "A3x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"25", "A3x4-g", "1189", "420", "Встроенный PDF-принтер", "A3x4_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"26", "A3x4-v", "420", "1189", "Встроенный PDF-принтер", "A3x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"27", "A3x5-g", "1486", "420", "Встроенный PDF-принтер", "A3x5_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"28", "A3x5-v", "420", "1486", "Встроенный PDF-принтер", "A3x5", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"29", "A3x6-g", "1783", "420", "Встроенный PDF-принтер", "A3x6_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"30", "A3x6-v", "420", "1783", "Встроенный PDF-принтер", "A3x6", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"31", "A3x7-g", "2080", "420", "Встроенный PDF-принтер", "A3x7_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"32", "A3x7-v", "420", "2080", "Встроенный PDF-принтер", "A3x7", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})

            .Rows.Add({"33", "A4-g", "297", "210", "Встроенный PDF-принтер", "ISO A4_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"34", "A4-v", "210", "297", "Встроенный PDF-принтер", "ISO A4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"35", "A4x3-g", "630", "297", "Встроенный PDF-принтер", "A4x3_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"36", "A4x3-v", "297", "630", "Встроенный PDF-принтер", "A4x3", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"37", "A4x4-g", "841", "297", "Встроенный PDF-принтер", "A4x4_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"38", "A4x4-v", "297", "841", "Встроенный PDF-принтер", "A4x4", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"39", "A4x5-g", "1051", "297", "Встроенный PDF-принтер", "A4x5_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"40", "A4x5-v", "297", "1051", "Встроенный PDF-принтер", "A4x5", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"41", "A4x6-g", "1261", "297", "Встроенный PDF-принтер", "A4x6_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"42", "A4x6-v", "297", "1261", "Встроенный PDF-принтер", "A4x6", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"43", "A4x7-g", "1471", "297", "Встроенный PDF-принтер", "A4x7_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"44", "A4x7-v", "297", "1471", "Встроенный PDF-принтер", "A4x7", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"45", "A4x8-g", "1682", "297", "Встроенный PDF-принтер", "A4x8_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"46", "A4x8-v", "297", "1682", "Встроенный PDF-принтер", "A4x8", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"47", "A4x9-g", "1892", "297", "Встроенный PDF-принтер", "A4x9_L", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"48", "A4x9-v", "297", "1892", "Встроенный PDF-принтер", "A4x9", "monochrome.ctb", Lang_Vpisat, Lang_Centr, "0", "0"})
        End With

    End Sub

    ''' <summary>
    ''' Uses the same 24 sizes as SetTablicaAutoCAD, but printer, sheet and style are all "None".
    ''' </summary>
    Sub SetTablicaStandart()
        On Error Resume Next
        With FormShablon.Tablica
            .Rows.Clear()
            .Rows.Add({"1", "A0", "1189", "841", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"2", "A0x2", "1682", "1189", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"3", "A0x3", "2523", "1189", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"4", "A1", "841", "594", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"5", "A1x3", "1783", "841", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"6", "A1x4", "2378", "841", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"7", "A2", "594", "420", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"8", "A2x3", "1261", "594", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"9", "A2x4", "1682", "594", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"10", "A2x5", "2102", "594", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"11", "A3", "420", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"12", "A3x3", "891", "420", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"13", "A3x4", "1189", "420", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"14", "A3x5", "1486", "420", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"15", "A3x6", "1783", "420", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"16", "A3x7", "2080", "420", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"17", "A4", "297", "210", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"18", "A4x3", "630", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"19", "A4x4", "841", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"20", "A4x5", "1051", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"21", "A4x6", "1261", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"22", "A4x7", "1471", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"23", "A4x8", "1682", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
            .Rows.Add({"24", "A4x9", "1892", "297", "None", "None", "None", Lang_Vpisat, Lang_Centr, "0", "0"})
        End With
    End Sub

    ''' <summary>
    ''' Asks for a new name until it is not already in the list. Then it adds the name to both combo
    ''' boxes and selects it, rewrites the name list, and saves the current grid under the new name.
    ''' Because the combo box text is changed before SaveActivTablicaShablonIni runs, the grid that
    ''' is on screen is copied into a section for the new template.
    ''' </summary>
    Sub AddShablon()
        On Error Resume Next
        With FormShablon
            Dim OldName$ = .Combo_Shabloni.Text
            Dim NewName$ = ""
            Do
                ' The prompt starts with the current name so the user can edit it. InputBox
                ' returns an empty string on Cancel, which ends the routine.
                NewName = InputBox(Lang_SelectNameTemplate, Lang_CreateTemplate, OldName)
                If String.IsNullOrEmpty(NewName) = True Then Exit Sub
                For Each sh As String In .Combo_Shabloni.Items
                    If NewName = sh Then
                        TopMostMessageBox.Show(NewName & " - " & Lang_TemplateSushestvuet, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' A duplicate jumps to the label at the end of the loop body, so the
                        ' prompt repeats. Exit Do is reached only when no item matched.
                        GoTo P1
                    End If
                Next
                Exit Do
P1:
            Loop
            MoznoIzmenitShablon = False
            ' The name is added to both lists at the same position, which DeleteShablon relies on
            ' when it removes an entry by index.
            .Combo_Shabloni.Items.Add(NewName)
            FormPrint.Combo_Shabloni.Items.Add(NewName)
            .Combo_Shabloni.Text = NewName
            MoznoIzmenitShablon = True
            Dim FileNameIni = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListIni)
            ' Every key is rewritten from its combo box index, so the keys stay contiguous from 0.
            ' GetSpisokShablonovIni reads them by index.
            For i As Integer = 0 To .Combo_Shabloni.Items.Count - 1
                Dim KeyIni = i.ToString
                Dim vIni = .Combo_Shabloni.Items(i).ToString
                IniSetString(FileNameIni, NameSectionShablonListIni, KeyIni, vIni, True)
            Next
            ' This must come after the combo box text is set, because the save uses that text as
            ' the section name.
            SaveActivTablicaShablonIni()
        End With
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Removes the selected name from both combo boxes and rebuilds the list section. The fixed
    ''' "Start" entry cannot be deleted. The template's rows in ShablonTabl.ini are not touched.
    ''' </summary>
    Sub DeleteShablon()
        On Error Resume Next
        Dim ListIni = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListIni)
        If UnicodeNaitiFail(ListIni) = False Then UnicodeSozdatFile(ListIni)

        With FormShablon
            Dim NameShablon$ = .Combo_Shabloni.Text
            ' The user is asked to confirm before the "Start" check, so a "Start" deletion is
            ' refused only after the user says Yes.
            If TopMostMessageBox.Show(NameShablon & " - " & Lang_DeleteTemplate, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then Exit Sub
            If NameShablon = "Start" Then
                TopMostMessageBox.Show(Lang_TemplateZapretDelete, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            Dim Indx = .Combo_Shabloni.SelectedIndex
            .Combo_Shabloni.Items.RemoveAt(Indx)
            ' The same index is used for FormPrint because both lists are filled in the same
            ' order.
            FormPrint.Combo_Shabloni.Items.RemoveAt(Indx)
            ' The section is dropped before rewriting so that the highest old key does not
            ' survive. For example, deleting A from Start, A, B leaves keys 0 = Start and 1 = B,
            ' and the old key 2 is gone.
            IniDeleteSection(ListIni, NameSectionShablonListIni)
            ' Both selections go back to index 0, which GetSpisokShablonovIni always fills with
            ' "Start".
            .Combo_Shabloni.SelectedIndex = 0
            FormPrint.Combo_Shabloni.SelectedIndex = 0
            For i As Integer = 0 To .Combo_Shabloni.Items.Count - 1
                Dim KeyIni = i.ToString
                Dim vIni = .Combo_Shabloni.Items(i).ToString
                IniSetString(ListIni, NameSectionShablonListIni, KeyIni, vIni, True)
            Next
        End With
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Rebuilds both combo boxes from the list file. "Start" is always added first, so it sits at
    ''' index 0 even when the file is missing.
    ''' </summary>
    Sub GetSpisokShablonovIni()
        On Error Resume Next
        FormShablon.Combo_Shabloni.Items.Clear()
        FormPrint.Combo_Shabloni.Items.Clear()
        FormShablon.Combo_Shabloni.Items.Add("Start")
        FormPrint.Combo_Shabloni.Items.Add("Start")
        Dim ListIni = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListIni)
        If UnicodeNaitiFail(ListIni) = False Then Exit Sub
        Dim AllLinesFile$() = ReadAllLines(ListIni)
        ' The file's line count is only an upper bound on the keys, since the section header and
        ' other lines also count. Keys that are missing simply return the default.
        For i As Integer = 0 To AllLinesFile.Length - 1
            Dim KeyIni = i.ToString
            Dim vIni = IniGetString(ListIni, NameSectionShablonListIni, KeyIni, "Start")
            ' Missing keys default to "Start", and every "Start" value is skipped. This covers the
            ' stored key 0 and any gaps, so "Start" never appears twice.
            If vIni <> "Start" Then
                FormShablon.Combo_Shabloni.Items.Add(vIni)
                FormPrint.Combo_Shabloni.Items.Add(vIni)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Needs a connected CAD session. It reads the parameters either for the one device named in
    ''' Combo_UpdatePrinter, when the checkbox is set and the name is not empty, or for all devices.
    ''' It then reloads the printer, sheet and style lists for the current printer and runs the
    ''' consistency check last.
    ''' </summary>
    Sub UpdateSpisokPrinterov()
        On Error Resume Next
        If GetCADPodklusen(True) = False Then Exit Sub
        Dim DocLayout = LayoutGetActiveObject()
        If FormShablon.Check_UpdatePrinter.Checked = True Then
            Dim NamePrintet = FormShablon.Combo_UpdatePrinter.Text
            If NamePrintet = "" Then Exit Sub
            GetOdinParamPrinter(DocLayout, NamePrintet)
        Else
            GetAllParamPrinter(DocLayout)
        End If
        GetFileListPrinter()
        GetFileListFormatov(FormShablon.Combo_NamePrinter.Text)
        GetFileListStile()
        ProveritSpisokPrinterovFormatov()
    End Sub

    ''' <summary>
    ''' Refills Combo_UpdatePrinter with the plot device names reported by the active layout,
    ''' replacing any earlier entries.
    ''' </summary>
    Sub GetComboSpisokPrinterov()
        On Error Resume Next
        If GetCADPodklusen(True) = False Then Exit Sub
        Dim DocLayout = LayoutGetActiveObject()
        FormShablon.Combo_UpdatePrinter.Items.Clear()
        Dim arrayPrtNames = DocLayout.GetPlotDeviceNames
        Dim ColPrintet As Integer = arrayPrtNames.Length
        For i As Integer = 0 To ColPrintet - 1
            Dim PrtNames$ = arrayPrtNames(i)
            FormShablon.Combo_UpdatePrinter.Items.Add(PrtNames)
        Next
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Pastes tab-separated clipboard text into the grid, starting at the current cell. The loops
    ''' repeat the clipboard block to fill a target range by integer division. Both corners of the
    ''' range come from the current cell, so the range is one cell wide and tall, both repeat counts
    ''' stay 1, and the block is pasted once.
    ''' </summary>
    Sub VstavitIzExcel()
        On Error Resume Next
        With FormShablon
            Dim Column1 = .Tablica.CurrentCell.ColumnIndex
            Dim Row1 = .Tablica.CurrentCell.RowIndex
            Dim Column2 = .Tablica.CurrentCell.ColumnIndex
            Dim Row2 = .Tablica.CurrentCell.RowIndex
            ' Pasting may start only in columns 0 to 3: number, format, width and height.
            If Column1 >= 4 Then
                TopMostMessageBox.Show(MSGVstavitOnlyStolbec, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Column2 >= 4 Then
                TopMostMessageBox.Show(MSGVstavitOnlyStolbec, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Copied spreadsheet text usually ends with a line break, so the last element is
            ' empty. For "a\tb\r\nc\td\r\n", the split gives 3 elements, IndexOfLastRow is 2, and
            ' rows 0 and 1 are pasted.
            Dim LinesText() = My.Computer.Clipboard.GetText.Split({Environment.NewLine}, StringSplitOptions.None)
            Dim IndexOfLastRow As Integer = LinesText.Length - 1
            ' A single element means the text has no line break at all, which is reported as an
            ' empty clipboard.
            If IndexOfLastRow = 0 Then
                TopMostMessageBox.Show(Lang_BuferPusto, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
            ' The number of columns is taken from the first line only.
            Dim ColumnsRowTitle = LinesText(0).Split({KeysTab}, StringSplitOptions.None)
            Dim IndexOfLastColumn As Integer = ColumnsRowTitle.Length - 1
            Dim KolVoStolbcovNaPotok As Integer = Column2 - Column1 + 1
            Dim KolVoStolbcovIzExcel As Integer = IndexOfLastColumn + 1
            Dim KolVoStrokNaPotok As Integer = Row2 - Row1 + 1
            Dim KolVoStrokIzExcel As Integer = IndexOfLastRow
            Dim Delenie As Integer
            If KolVoStolbcovNaPotok > KolVoStolbcovIzExcel Then
                Delenie = KolVoStolbcovNaPotok \ KolVoStolbcovIzExcel
            Else
                Delenie = 1
            End If
            Dim DelenieRow As Integer
            If KolVoStrokNaPotok > IndexOfLastRow Then
                DelenieRow = KolVoStrokNaPotok \ IndexOfLastRow
            Else
                DelenieRow = 1
            End If
            For PasteRow As Integer = 1 To DelenieRow
                For PasteColumn As Integer = 1 To Delenie
                    For VertikalRazbor As Integer = 0 To IndexOfLastRow - 1
                        Dim ColumnsRowRazbor = LinesText(VertikalRazbor).Split({KeysTab}, StringSplitOptions.None)
                        ' Each repeat moves the block down by its height. With Row1 = 4 and two
                        ' data lines, the first block writes rows 4 and 5.
                        Dim RowIndex = Row1 + ((PasteRow - 1) * IndexOfLastRow) + (VertikalRazbor)
                        ' When the paste reaches one past the last row, the grid grows by a single
                        ' row so the write has a target.
                        If .Tablica.RowCount = RowIndex Then .Tablica.RowCount = RowIndex + 1
                        For GorizontalRazbor As Integer = 0 To IndexOfLastColumn
                            Dim ColumnIndex = Column1 + ((PasteColumn - 1) * KolVoStolbcovIzExcel) + (GorizontalRazbor)
                            Dim V1 = ColumnsRowRazbor(GorizontalRazbor)
                            ' Stray CR or LF characters left inside a cell are removed before the
                            ' value is written.
                            V1 = V1.Replace(vbCrChr13, "")
                            V1 = V1.Replace(vbLfChr10, "")
                            ColumnsRowRazbor(GorizontalRazbor) = V1
                            ' Cells that would land right of column 3 are dropped. Column 1, the
                            ' format name, accepts any text. Columns 0, 2 and 3 are written only
                            ' when IsTolkoNumber accepts the value, so non-numeric sizes leave the
                            ' existing cell unchanged.
                            If ColumnIndex <= 3 Then
                                If ColumnIndex = 1 Then
                                    .Tablica.Item(ColumnIndex, RowIndex).Value = ColumnsRowRazbor(GorizontalRazbor)
                                Else
                                    If IsTolkoNumber(ColumnsRowRazbor(GorizontalRazbor)) = True Then
                                        .Tablica.Item(ColumnIndex, RowIndex).Value = ColumnsRowRazbor(GorizontalRazbor)
                                    End If
                                End If
                            End If
                        Next
                    Next
                Next
            Next
            .Tablica.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Stores the active template's rows first, then the form's own layout profile through
    ''' SaveFormProfil.
    ''' </summary>
    Sub SaveFormShablon()
        On Error Resume Next
        SaveActivTablicaShablonIni()
        SaveFormProfil(ParamFormShablon, FormShablon)
    End Sub

    ''' <summary>
    ''' Writes every grid row into the section named by the combo box text. Key i holds row i, with
    ''' the cells joined by ";:;" and no separator before the first cell; for example
    ''' "1;:;A4;:;297;:;210;:;…". The file is created first if it does not exist.
    ''' </summary>
    Sub SaveActivTablicaShablonIni()
        On Error Resume Next
        Dim ListIni = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        If UnicodeNaitiFail(ListIni) = False Then UnicodeSozdatFile(ListIni)
        With FormShablon
            Dim NameShablonTablica$ = .Combo_Shabloni.Text
            ' The old section is removed first so that rows deleted from the grid since the last
            ' save do not remain as higher keys.
            IniDeleteSection(ListIni, NameShablonTablica)
            For i As Integer = 0 To .Tablica.RowCount - 1
                Dim StrokaFormat$ = ""
                For col = 0 To .Tablica.Columns.Count - 1
                    If col = 0 Then
                        StrokaFormat &= CStr_IsNothingNullEmptyToStr(.Tablica.Item(col, i).Value)
                    Else
                        StrokaFormat &= ";:;" & CStr_IsNothingNullEmptyToStr(.Tablica.Item(col, i).Value)
                    End If
                Next
                IniSetString(ListIni, NameShablonTablica, i.ToString, StrokaFormat, True)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Loads a template's stored rows into the grid. If the file does not exist, the routine exits
    ''' before the grid is cleared, so the current rows stay.
    ''' </summary>
    Sub GetActivTablicaShablonIni(ByVal NameShablonTablica As String)
        On Error Resume Next
        Dim ListIni = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        If UnicodeNaitiFail(ListIni) = False Then Exit Sub
        Dim AllLinesFile$() = ReadAllLines(ListIni)
        With FormShablon
            .Tablica.Rows.Clear()
            Dim NomerStroki As Integer = 0
            ' Keys are tried from 0 up to the file's line count. Rows are appended one after
            ' another through NomerStroki, so the grid rows stay contiguous even if a value is
            ' skipped.
            For i As Integer = 0 To AllLinesFile.Length - 1
                Dim vIni = IniGetString(ListIni, NameShablonTablica, i.ToString, "")
                If vIni.Contains(";:;") Then
                    .Tablica.Rows.Add()
                    Dim ShablonLine() = vIni.Split({";:;"}, StringSplitOptions.None)
                    For col = 0 To .Tablica.Columns.Count - 1
                        ' Stored cells beyond the grid's column count are ignored, and a row with
                        ' fewer cells leaves its later columns empty.
                        If col <= ShablonLine.Length - 1 Then .Tablica.Item(col, NomerStroki).Value = ShablonLine(col)
                    Next
                    NomerStroki += 1
                Else
                    ' The first missing or empty key ends the load. This works because
                    ' SaveActivTablicaShablonIni always writes keys 0 to n-1 without gaps.
                    If vIni = "" Then Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Scans every template listed in FormShablon.Combo_Shabloni, row by row, from ShablonTabl.ini.
    ''' It resets and refills the module-level minimum, the width-plus-height array and both size
    ''' lists. It returns 0 when the file is missing.
    ''' </summary>
    Function GetMinRazmerVsehShablonov() As Double
        On Error Resume Next
        Dim IniNameActivTablShablona$ = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        If File.Exists(IniNameActivTablShablona) = False Then Return 0
        Dim ListStrok$() = ReadAllLines(IniNameActivTablShablona)
        Dim NameSectio$
        Dim Nomerzapisi% = 0
        ' The line count is an upper bound on the number of rows, and the array is trimmed once
        ' the loop ends.
        ReDim RazmerDlinaVsehShablonov(ListStrok.Length)
        DopuskShablonov = CDbl_Text(FormShablon.Text_DopuskRazmerovRamok.Text)
        MinRazmerVsehShablonov = 1000000.0
        ListAllRazmerovVsehShablonov.Clear()
        ListAllRazmerovVsehShablonovInt.Clear()
        For i As Integer = 0 To FormShablon.Combo_Shabloni.Items.Count - 1
            NameSectio = FormShablon.Combo_Shabloni.Items(i).ToString
            ' Updates the progress text with the template currently being read.
            ZagruzkaNameProcess = Lang_CreateMassiv & " - " & NameSectio
            For ii As Integer = 0 To ListStrok.Length - 1
                Dim Kay = ii.ToString
                Dim Shablon = IniGetString(IniNameActivTablShablona, NameSectio, Kay, "")
                If Shablon.Contains(";:;") Then
                    Dim ShablonLine() = Shablon.Split({";:;"}, StringSplitOptions.None)
                    ' The width and height columns come from the same fixed indices that the
                    ' preset tables use.
                    Dim RamkaDlina = CDbl_Text(ShablonLine(ShabColumnSirina))
                    Dim RamkaVisota = CDbl_Text(ShablonLine(ShabColumnVisota))
                    ' MinRazmerVsehShablonov is module-level and is reset at the start of each
                    ' call. It stores the size minus the tolerance. For A4
                    ' with Dop 5: 297 gives 292, then 205 < 292 gives 205.
                    If RamkaDlina - DopuskShablonov < MinRazmerVsehShablonov Then MinRazmerVsehShablonov = RamkaDlina - DopuskShablonov
                    If RamkaVisota - DopuskShablonov < MinRazmerVsehShablonov Then MinRazmerVsehShablonov = RamkaVisota - DopuskShablonov
                    ' Each row adds one entry; an A4 row with 297 and 210 stores 507.
                    RazmerDlinaVsehShablonov(Nomerzapisi) = (RamkaDlina + RamkaVisota)
                    Nomerzapisi += 1
                    ListAllRazmerovVsehShablonov.Add(RamkaDlina)
                    ListAllRazmerovVsehShablonov.Add(RamkaVisota)
                    ' CInt rounds half to even, so 297.5 becomes 298 and 296.5 becomes 296.
                    ListAllRazmerovVsehShablonovInt.Add(CInt(RamkaDlina))
                    ListAllRazmerovVsehShablonovInt.Add(CInt(RamkaVisota))
                Else
                    If Shablon = "" Then
                        ' An empty key ends the scan of this template only; the outer loop moves
                        ' on to the next name.
                        Exit For
                    End If
                End If
            Next
        Next
        ' If no row was read, Nomerzapisi is 0, and ReDim to -1 leaves an empty array.
        ReDim Preserve RazmerDlinaVsehShablonov(Nomerzapisi - 1)
        ZagruzkaNameProcess = Lang_CreateMassiv & " - " & "End"
        Return MinRazmerVsehShablonov
    End Function

    ''' <summary>
    ''' Divides the frame size by the scale, then returns the format name of the first grid row
    ''' whose width and height are both within plus or minus the tolerance, or the string "False" if
    ''' none match. A zero scale gives infinite or NaN sizes, which match no row.
    ''' </summary>
    Function FunctionShablonGetStringFormat(ByVal RamkaDlina As Double,
                                            ByVal RamkaVisota As Double,
                                            ByVal MashtabRamki As Double) As String
        On Error Resume Next
        ' The tolerance is read again from the text box on every call, and the table in the grid
        ' is used rather than the stored files.
        Dim Dop = CDbl_Text(FormShablon.Text_DopuskRazmerovRamok.Text)
        RamkaDlina /= MashtabRamki
        RamkaVisota /= MashtabRamki
        With FormShablon.Tablica
            ' And binds tighter than Or, so this reads as (AppMarkaCAD = 2 And AppCADVersia >=
            ' 2022) Or the checkbox is checked.
            If AppMarkaCAD = 2 And AppCADVersia >= 2022 Or
                    FormShablon.Check_RaznoeNapravlenieFormat.Checked = True Then
                ' Every row is first checked in its stated orientation, and only then are all rows
                ' checked with width and height swapped. With the 48-row table, a 420 × 594 frame
                ' at scale 1 matches "A2-v" in this first pass rather than "A2-g".
                For Sho As Integer = 0 To .RowCount - 1
                    Dim Dlin = CDbl_Text(.Item(ShabColumnSirina, Sho).Value)
                    Dim Vis = CDbl_Text(.Item(ShabColumnVisota, Sho).Value)
                    If RamkaDlina >= Dlin - Dop And RamkaDlina <= Dlin + Dop Then
                        If RamkaVisota >= Vis - Dop And RamkaVisota <= Vis + Dop Then
                            Return CStr_IsNothingNullEmptyToStr(.Item(ShabColumnFormat, Sho).Value)
                        End If
                    End If
                Next
                ' The swapped pass runs only when no row matched directly. It lets a frame fit a
                ' row given in the other orientation.
                For Sho As Integer = 0 To .RowCount - 1
                    Dim Dlin = CDbl_Text(.Item(ShabColumnSirina, Sho).Value)
                    Dim Vis = CDbl_Text(.Item(ShabColumnVisota, Sho).Value)
                    If RamkaDlina >= Vis - Dop And RamkaDlina <= Vis + Dop Then
                        If RamkaVisota >= Dlin - Dop And RamkaVisota <= Dlin + Dop Then
                            Return CStr_IsNothingNullEmptyToStr(.Item(ShabColumnFormat, Sho).Value)
                        End If
                    End If
                Next
            Else
                ' Here each row is tried directly and then swapped before the next row is checked,
                ' so the earliest row wins in either orientation. With the 48-row table, a 420 ×
                ' 594 frame matches "A2-g", because that row comes first.
                For Sho As Integer = 0 To .RowCount - 1
                    Dim Dlin = CDbl_Text(.Item(ShabColumnSirina, Sho).Value)
                    Dim Vis = CDbl_Text(.Item(ShabColumnVisota, Sho).Value)
                    If RamkaDlina >= Dlin - Dop And RamkaDlina <= Dlin + Dop Then
                        If RamkaVisota >= Vis - Dop And RamkaVisota <= Vis + Dop Then
                            Return CStr_IsNothingNullEmptyToStr(.Item(ShabColumnFormat, Sho).Value)
                        End If
                    End If
                    If RamkaDlina >= Vis - Dop And RamkaDlina <= Vis + Dop Then
                        If RamkaVisota >= Dlin - Dop And RamkaVisota <= Dlin + Dop Then
                            Return CStr_IsNothingNullEmptyToStr(.Item(ShabColumnFormat, Sho).Value)
                        End If
                    End If
                Next
            End If
        End With
        ' The string "False" is returned, not a Boolean, so callers must compare against this
        ' text.
        Return "False"
    End Function

End Module
