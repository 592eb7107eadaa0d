' Builds the fixed column layout of the Print1Tablica grid in one pass. It first creates 134 plain
' text columns, then gives each column position, reached through its Stolbec index value, a
' visible caption and a Name. The positions StolbecPechatIliNet and StolbecPokazatRamku are
' removed and re-inserted at the same index as a check box column and a button column, so every
' later index still points at the same slot. Captions the user reads come from the Lang_ strings,
' while the internal bookkeeping columns use their own names as captions. Finally every column is
' made unsortable, and all columns except a listed set of indices are locked read-only.
Partial Public Class FormTempPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows can only be filled or read by a Stolbec index once this has run, because the columns
    ''' exist only after it. Setting ColumnCount to 134 again on a grid that already has 134 columns
    ''' adds none, but the two special columns are removed and replaced anew.
    ''' </summary>
    Public Sub CreateColumnsTable()
        ' Any statement that raises an error is skipped and the next one runs. An index at or
        ' beyond the column count therefore leaves that column silently without a caption or Name
        ' instead of stopping the form, so check the grid itself after changing any Stolbec value.
        On Error Resume Next
        ' Every member access starting with a dot below goes to Print1Tablica, so each
        ' .Columns(...) is that grid's own column collection.
        With Print1Tablica
            ' Устанавливаем Количество столбцов

            .ColumnCount = 134

            ' Устанавливаю размер Столбцов
            .Columns(StolbecNomerStroka).Width = 30
            ' Both the row-number column and the ByLine column are 30 pixels wide; the ByLine
            ' width only shows once that column is made visible, because the next line hides it.
            .Columns(StolbecByLine).Width = 30

            ' A hidden column still exists, keeps its index and holds cell values, so hiding it
            ' does not shift any other Stolbec position.
            .Columns(StolbecByLine).Visible = False
            .Columns(StolbecZadanie).Width = 30
            ' Zadanie is also in the editable set at the end, so it is not read-only, but while
            ' hidden the user cannot reach it in the grid.
            .Columns(StolbecZadanie).Visible = False


            ' HeaderText is the caption the user sees, and Name is the key the grid's string
            ' indexer matches, so Columns("NomerStroka") and Columns(StolbecNomerStroka) reach the
            ' same column.
            .Columns(StolbecNomerStroka).HeaderText = "No"
            .Columns(StolbecNomerStroka).Name = "NomerStroka"
            .Columns(StolbecByLine).HeaderText = "L"
            .Columns(StolbecByLine).Name = "ByLine"
            .Columns(StolbecZadanie).HeaderText = "Z"
            .Columns(StolbecZadanie).Name = "Zadanie"
            ' The caption follows whatever text Lang_DrawingName holds, while the Name stays a
            ' fixed literal, so lookups by name do not depend on the interface language.
            .Columns(StolbecNameDoc).HeaderText = Lang_DrawingName
            .Columns(StolbecNameDoc).Name = "NameDoc"
            .Columns(StolbecNameVkladka).HeaderText = Lang_Vkladka
            ' The Name here is "NameLayout", not a form of the Stolbec identifier, so a lookup by
            ' name must use exactly this string.
            .Columns(StolbecNameVkladka).Name = "NameLayout"
            .Columns(StolbecFormatLista).HeaderText = Lang_FormatStr
            .Columns(StolbecFormatLista).Name = "NameFormat"
            ' The caption is built by concatenation: the Lang_List text followed by " No".
            .Columns(StolbecNomerLista).HeaderText = Lang_List & " No"
            .Columns(StolbecNomerLista).Name = "ListNomer"
            .Columns(StolbecRevizia).HeaderText = Lang_Revizia
            .Columns(StolbecRevizia).Name = "Revizia"
            .Columns(StolbecIzm).HeaderText = Lang_Izm
            .Columns(StolbecIzm).Name = "Izm"

            ' Включаем столбец Print 
            .Columns(StolbecPechatIliNet).HeaderText = Lang_Printing
            ' This caption and Name go to the plain text column that ColumnCount created, and that
            ' column is removed on the next line; the replacement column repeats both values, so
            ' the caption and any lookup by "PrintOnOff" end up the same.
            .Columns(StolbecPechatIliNet).Name = "PrintOnOff"

            ' Removing and then inserting at the same index keeps the layout intact. If
            ' StolbecPechatIliNet were 9, the count drops from 134 to 133 and columns 10 to 133
            ' move to 9 to 132; the Insert below moves them back and restores 134.
            .Columns.RemoveAt(StolbecPechatIliNet)

            ' A check box column draws each cell as a box and, unless it is set to three states,
            ' holds Boolean values instead of text.
            Dim TablicaKopkaCeloeColumn As New DataGridViewCheckBoxColumn()
            TablicaKopkaCeloeColumn.Name = "PrintOnOff"
            TablicaKopkaCeloeColumn.HeaderText = Lang_Printing
            ' Inserting at the original index puts the check box column in the removed column's
            ' place, so every other Stolbec index is valid again.
            .Columns.Insert(StolbecPechatIliNet, TablicaKopkaCeloeColumn)

            .Columns(StolbecPrinter).HeaderText = Lang_Printer
            .Columns(StolbecPrinter).Name = "Printer"
            .Columns(StolbecPechatNaListe).HeaderText = Lang_PrintNa
            .Columns(StolbecPechatNaListe).Name = "PrintNaList"
            .Columns(StolbecStilPechati).HeaderText = Lang_StilPrint
            .Columns(StolbecStilPechati).Name = "PrintStyle"
            .Columns(StolbecKolichestvo).HeaderText = Lang_Kol_Vo
            .Columns(StolbecKolichestvo).Name = "KolVo"
            .Columns(StolbecNaimenovanie).HeaderText = Lang_Naimenovanie
            .Columns(StolbecNaimenovanie).Name = "Naimenovanie"
            .Columns(StolbecShifr).HeaderText = Lang_Shifr
            .Columns(StolbecShifr).Name = "Shifr"

            .Columns(StolbecNomerStranici).HeaderText = Lang_Stranica
            .Columns(StolbecNomerStranici).Name = "StranicaNomer"
            .Columns(StolbecVsegoListov).HeaderText = Lang_VsegoListov
            .Columns(StolbecVsegoListov).Name = "VsegoListov"


            .Columns(StolbecShtampForma).HeaderText = Lang_ShtampForma
            .Columns(StolbecShtampForma).Name = "ShtampForma"

            .Columns(StolbecPokazatRamku).HeaderText = Lang_PokazatRamku
            .Columns(StolbecPokazatRamku).Name = "PokazatRamku"
            ' создать колонку кнопок
            .Columns.RemoveAt(StolbecPokazatRamku)

            ' The same remove-and-insert step as for the check box column, so the count and every
            ' later position are unchanged; a button column draws each cell as a push button.
            Dim TablicaKnopkaRamkaColumn As New DataGridViewButtonColumn
            TablicaKnopkaRamkaColumn.Name = "PokazatRamku"
            TablicaKnopkaRamkaColumn.HeaderText = Lang_PokazatRamku
            TablicaKnopkaRamkaColumn.Text = Lang_Pokazat
            .Columns.Insert(StolbecPokazatRamku, TablicaKnopkaRamkaColumn)


            .Columns(StolbecMashtabPechati).HeaderText = Lang_MashtabPrint
            .Columns(StolbecMashtabPechati).Name = "MashtabPrint"
            .Columns(StolbecSmecheniePechati).HeaderText = Lang_SmecheniePrint
            .Columns(StolbecSmecheniePechati).Name = "SmecheniePrint"
            .Columns(StolbecOrientaciaLista).HeaderText = Lang_Orientacia
            .Columns(StolbecOrientaciaLista).Name = "OrientaciaList"
            .Columns(StolbecPerevorotLista).HeaderText = Lang_Perevorot
            .Columns(StolbecPerevorotLista).Name = "PerevorotList"
            .Columns(StolbecPrirostLista).HeaderText = Lang_Prirashenie
            .Columns(StolbecPrirostLista).Name = "PrirostList"
            ' Ten attribute columns follow, with captions made of Lang_Atribut plus their number
            ' (Atribut3, for example, gets Lang_Atribut & " 3") and fixed Names from Atribut1 to
            ' Atribut10; all ten are in the editable set.
            .Columns(StolbecAtribut1).HeaderText = Lang_Atribut & " 1"
            .Columns(StolbecAtribut1).Name = "Atribut1"
            .Columns(StolbecAtribut2).HeaderText = Lang_Atribut & " 2"
            .Columns(StolbecAtribut2).Name = "Atribut2"
            .Columns(StolbecAtribut3).HeaderText = Lang_Atribut & " 3"
            .Columns(StolbecAtribut3).Name = "Atribut3"
            .Columns(StolbecAtribut4).HeaderText = Lang_Atribut & " 4"
            .Columns(StolbecAtribut4).Name = "Atribut4"
            .Columns(StolbecAtribut5).HeaderText = Lang_Atribut & " 5"
            .Columns(StolbecAtribut5).Name = "Atribut5"
            .Columns(StolbecAtribut6).HeaderText = Lang_Atribut & " 6"
            .Columns(StolbecAtribut6).Name = "Atribut6"
            .Columns(StolbecAtribut7).HeaderText = Lang_Atribut & " 7"
            .Columns(StolbecAtribut7).Name = "Atribut7"
            .Columns(StolbecAtribut8).HeaderText = Lang_Atribut & " 8"
            .Columns(StolbecAtribut8).Name = "Atribut8"
            .Columns(StolbecAtribut9).HeaderText = Lang_Atribut & " 9"
            .Columns(StolbecAtribut9).Name = "Atribut9"
            .Columns(StolbecAtribut10).HeaderText = Lang_Atribut & " 10"
            .Columns(StolbecAtribut10).Name = "Atribut10"

            .Columns(StolbecNameBlok).HeaderText = Lang_BlockName
            .Columns(StolbecNameBlok).Name = "NameBlok"
            ' The "*U " prefix tells this caption apart from the NameBlok column, which shows the
            ' same Lang_BlockName text.
            .Columns(StolbecNameBlokU).HeaderText = "*U " & Lang_BlockName
            .Columns(StolbecNameBlokU).Name = "NameBlokU"
            .Columns(StolbecRamkaSloi).HeaderText = Lang_LayerFormat
            .Columns(StolbecRamkaSloi).Name = "FormatLayer"
            .Columns(StolbecRamkaObject).HeaderText = Lang_ObjectFormat
            .Columns(StolbecRamkaObject).Name = "FormatObject"

            ' From here on, most captions are fixed English literals that do not change with the
            ' Lang_ strings.
            .Columns(StolbecSortMinCoordX).HeaderText = "Sort X"
            .Columns(StolbecSortMinCoordX).Name = "SortCoordX"
            .Columns(StolbecSortMinCoordY).HeaderText = "Sort Y"
            .Columns(StolbecSortMinCoordY).Name = "SortCoordY"

            ' The four print point columns use the same string for caption and Name.
            .Columns(StolbecPrintPointX1).HeaderText = "PrintPointX1"
            .Columns(StolbecPrintPointX1).Name = "PrintPointX1"
            .Columns(StolbecPrintPointY1).HeaderText = "PrintPointY1"
            .Columns(StolbecPrintPointY1).Name = "PrintPointY1"
            .Columns(StolbecPrintPointX2).HeaderText = "PrintPointX2"
            .Columns(StolbecPrintPointX2).Name = "PrintPointX2"
            .Columns(StolbecPrintPointY2).HeaderText = "PrintPointY2"
            .Columns(StolbecPrintPointY2).Name = "PrintPointY2"

            .Columns(StolbecTochnoMaxUgolTochkaX).HeaderText = "TochnoMaxUgolTochkaX"
            .Columns(StolbecTochnoMaxUgolTochkaX).Name = "TochnoMaxUgolTochkaX"
            .Columns(StolbecTochnoMaxUgolTochkaY).HeaderText = "TochnoMaxUgolTochkaY"
            .Columns(StolbecTochnoMaxUgolTochkaY).Name = "TochnoMaxUgolTochkaY"

            .Columns(StolbecTochnoMinUgolTochkaX).HeaderText = "TochnoMinUgolTochkaX"
            .Columns(StolbecTochnoMinUgolTochkaX).Name = "TochnoMinUgolTochkaX"
            .Columns(StolbecTochnoMinUgolTochkaY).HeaderText = "TochnoMinUgolTochkaY"
            .Columns(StolbecTochnoMinUgolTochkaY).Name = "TochnoMinUgolTochkaY"

            .Columns(StolbecPoiskKopiaCeloeMaxZnacX).HeaderText = "PoiskKopiaCeloeMaxZnacX"
            .Columns(StolbecPoiskKopiaCeloeMaxZnacX).Name = "PoiskKopiaCeloeMaxZnacX"
            .Columns(StolbecPoiskKopiaCeloeMaxZnacY).HeaderText = "PoiskKopiaCeloeMaxZnacY"
            .Columns(StolbecPoiskKopiaCeloeMaxZnacY).Name = "PoiskKopiaCeloeMaxZnacY"

            .Columns(StolbecPoiskKopiaCeloeMinZnacX).HeaderText = "PoiskKopiaCeloeMinZnacX"
            .Columns(StolbecPoiskKopiaCeloeMinZnacX).Name = "PoiskKopiaCeloeMinZnacX"
            .Columns(StolbecPoiskKopiaCeloeMinZnacY).HeaderText = "PoiskKopiaCeloeMinZnacY"
            .Columns(StolbecPoiskKopiaCeloeMinZnacY).Name = "PoiskKopiaCeloeMinZnacY"

            .Columns(StolbecPoiskKopiaCeloeRamkaDlina).HeaderText = "PoiskKopiaCeloeRamkaDlina"
            ' The Name "FormatDlinaCeloe" differs from the caption shown, and so does
            ' "FormatVisotaCeloe" below, so a lookup by name must use the Name, not the header
            ' text.
            .Columns(StolbecPoiskKopiaCeloeRamkaDlina).Name = "FormatDlinaCeloe"
            .Columns(StolbecPoiskKopiaCeloeRamkaVisota).HeaderText = "PoiskKopiaCeloeRamkaVisota"
            .Columns(StolbecPoiskKopiaCeloeRamkaVisota).Name = "FormatVisotaCeloe"

            ' Seven groups follow, for NomerLista, VsegoListov, Naimenovanie, Shifr,
            ' NomerStranici, Revizia and Izm. Each has the same eight suffixes (Obj, ObjHWND,
            ' NameBlock, NameAtribut, Stil, Visota, TablX and TablY), which makes 56 columns in
            ' total.
            .Columns(StolbecNomerListaObj).HeaderText = "NomerListaObj"
            .Columns(StolbecNomerListaObj).Name = "NomerListaObj"
            ' In every group, the ObjHWND caption has a space before "ObjHWND" while its Name has
            ' none, so captions cannot be used as Names here.
            .Columns(StolbecNomerListaObjHWND).HeaderText = "NomerLista ObjHWND"
            .Columns(StolbecNomerListaObjHWND).Name = "NomerListaObjHWND"
            .Columns(StolbecNomerListaNameBlock).HeaderText = "NomerListaNameBlock"
            .Columns(StolbecNomerListaNameBlock).Name = "NomerListaNameBlock"
            .Columns(StolbecNomerListaNameAtribut).HeaderText = "NomerListaNameAtribut"
            .Columns(StolbecNomerListaNameAtribut).Name = "NomerListaNameAtribut"
            .Columns(StolbecNomerListaStil).HeaderText = "NomerListaStil"
            .Columns(StolbecNomerListaStil).Name = "NomerListaStil"
            .Columns(StolbecNomerListaVisota).HeaderText = "NomerListaVisota"
            .Columns(StolbecNomerListaVisota).Name = "NomerListaVisota"
            .Columns(StolbecNomerListaTablX).HeaderText = "NomerListaTablX"
            .Columns(StolbecNomerListaTablX).Name = "NomerListaTablX"
            .Columns(StolbecNomerListaTablY).HeaderText = "NomerListaTablY"
            .Columns(StolbecNomerListaTablY).Name = "NomerListaTablY"

            .Columns(StolbecVsegoListovObj).HeaderText = "VsegoListovObj"
            .Columns(StolbecVsegoListovObj).Name = "VsegoListovObj"
            .Columns(StolbecVsegoListovObjHWND).HeaderText = "VsegoListov ObjHWND"
            .Columns(StolbecVsegoListovObjHWND).Name = "VsegoListovObjHWND"
            .Columns(StolbecVsegoListovNameBlock).HeaderText = "VsegoListovNameBlock"
            .Columns(StolbecVsegoListovNameBlock).Name = "VsegoListovNameBlock"
            .Columns(StolbecVsegoListovNameAtribut).HeaderText = "VsegoListovNameAtribut"
            .Columns(StolbecVsegoListovNameAtribut).Name = "VsegoListovNameAtribut"
            .Columns(StolbecVsegoListovStil).HeaderText = "VsegoListovStil"
            .Columns(StolbecVsegoListovStil).Name = "VsegoListovStil"
            .Columns(StolbecVsegoListovVisota).HeaderText = "VsegoListovVisota"
            .Columns(StolbecVsegoListovVisota).Name = "VsegoListovVisota"
            .Columns(StolbecVsegoListovTablX).HeaderText = "VsegoListovTablX"
            .Columns(StolbecVsegoListovTablX).Name = "VsegoListovTablX"
            .Columns(StolbecVsegoListovTablY).HeaderText = "VsegoListovTablY"
            .Columns(StolbecVsegoListovTablY).Name = "VsegoListovTablY"

            .Columns(StolbecNaimenovanieObj).HeaderText = "NaimenovanieObj"
            .Columns(StolbecNaimenovanieObj).Name = "NaimenovanieObj"
            .Columns(StolbecNaimenovanieObjHWND).HeaderText = "Naimenovanie ObjHWND"
            .Columns(StolbecNaimenovanieObjHWND).Name = "NaimenovanieObjHWND"
            .Columns(StolbecNaimenovanieNameBlock).HeaderText = "NaimenovanieNameBlock"
            .Columns(StolbecNaimenovanieNameBlock).Name = "NaimenovanieNameBlock"
            .Columns(StolbecNaimenovanieNameAtribut).HeaderText = "NaimenovanieNameAtribut"
            .Columns(StolbecNaimenovanieNameAtribut).Name = "NaimenovanieNameAtribut"
            .Columns(StolbecNaimenovanieStil).HeaderText = "NaimenovanieStil"
            .Columns(StolbecNaimenovanieStil).Name = "NaimenovanieStil"
            .Columns(StolbecNaimenovanieVisota).HeaderText = "NaimenovanieVisota"
            .Columns(StolbecNaimenovanieVisota).Name = "NaimenovanieVisota"
            .Columns(StolbecNaimenovanieTablX).HeaderText = "NaimenovanieTablX"
            .Columns(StolbecNaimenovanieTablX).Name = "NaimenovanieTablX"
            .Columns(StolbecNaimenovanieTablY).HeaderText = "NaimenovanieTablY"
            .Columns(StolbecNaimenovanieTablY).Name = "NaimenovanieTablY"

            .Columns(StolbecShifrObj).HeaderText = "ShifrObj"
            .Columns(StolbecShifrObj).Name = "ShifrObj"
            .Columns(StolbecShifrObjHWND).HeaderText = "Shifr ObjHWND"
            .Columns(StolbecShifrObjHWND).Name = "ShifrObjHWND"
            .Columns(StolbecShifrNameBlock).HeaderText = "ShifrNameBlock"
            .Columns(StolbecShifrNameBlock).Name = "ShifrNameBlock"
            .Columns(StolbecShifrNameAtribut).HeaderText = "ShifrNameAtribut"
            .Columns(StolbecShifrNameAtribut).Name = "ShifrNameAtribut"
            .Columns(StolbecShifrStil).HeaderText = "ShifrStil"
            .Columns(StolbecShifrStil).Name = "ShifrStil"
            .Columns(StolbecShifrVisota).HeaderText = "ShifrVisota"
            .Columns(StolbecShifrVisota).Name = "ShifrVisota"
            .Columns(StolbecShifrTablX).HeaderText = "ShifrTablX"
            .Columns(StolbecShifrTablX).Name = "ShifrTablX"
            .Columns(StolbecShifrTablY).HeaderText = "ShifrTablY"
            .Columns(StolbecShifrTablY).Name = "ShifrTablY"

            .Columns(StolbecNomerStraniciObj).HeaderText = "NomerStraniciObj"
            .Columns(StolbecNomerStraniciObj).Name = "NomerStraniciObj"
            .Columns(StolbecNomerStraniciObjHWND).HeaderText = "NomerStranici ObjHWND"
            .Columns(StolbecNomerStraniciObjHWND).Name = "NomerStraniciObjHWND"
            .Columns(StolbecNomerStraniciNameBlock).HeaderText = "NomerStraniciNameBlock"
            .Columns(StolbecNomerStraniciNameBlock).Name = "NomerStraniciNameBlock"
            .Columns(StolbecNomerStraniciNameAtribut).HeaderText = "NomerStraniciNameAtribut"
            .Columns(StolbecNomerStraniciNameAtribut).Name = "NomerStraniciNameAtribut"
            .Columns(StolbecNomerStraniciStil).HeaderText = "NomerStraniciStil"
            .Columns(StolbecNomerStraniciStil).Name = "NomerStraniciStil"
            .Columns(StolbecNomerStraniciVisota).HeaderText = "NomerStraniciVisota"
            .Columns(StolbecNomerStraniciVisota).Name = "NomerStraniciVisota"

            ' The TablX and TablY columns complete the eight-suffix pattern for the NomerStranici
            ' group, just as in the other groups.
            .Columns(StolbecNomerStraniciTablX).HeaderText = "NomerStraniciTablX"
            .Columns(StolbecNomerStraniciTablX).Name = "NomerStraniciTablX"
            .Columns(StolbecNomerStraniciTablY).HeaderText = "NomerStraniciTablY"
            .Columns(StolbecNomerStraniciTablY).Name = "NomerStraniciTablY"

            .Columns(StolbecReviziaObj).HeaderText = "ReviziaObj"
            .Columns(StolbecReviziaObj).Name = "ReviziaObj"
            .Columns(StolbecReviziaObjHWND).HeaderText = "Revizia ObjHWND"
            .Columns(StolbecReviziaObjHWND).Name = "ReviziaObjHWND"
            .Columns(StolbecReviziaNameBlock).HeaderText = "ReviziaNameBlock"
            .Columns(StolbecReviziaNameBlock).Name = "ReviziaNameBlock"
            .Columns(StolbecReviziaNameAtribut).HeaderText = "ReviziaNameAtribut"
            .Columns(StolbecReviziaNameAtribut).Name = "ReviziaNameAtribut"
            .Columns(StolbecReviziaStil).HeaderText = "ReviziaStil"
            .Columns(StolbecReviziaStil).Name = "ReviziaStil"
            .Columns(StolbecReviziaVisota).HeaderText = "ReviziaVisota"
            .Columns(StolbecReviziaVisota).Name = "ReviziaVisota"
            .Columns(StolbecReviziaTablX).HeaderText = "ReviziaTablX"
            .Columns(StolbecReviziaTablX).Name = "ReviziaTablX"
            .Columns(StolbecReviziaTablY).HeaderText = "ReviziaTablY"
            .Columns(StolbecReviziaTablY).Name = "ReviziaTablY"

            .Columns(StolbecIzmObj).HeaderText = "IzmObj"
            .Columns(StolbecIzmObj).Name = "IzmObj"
            .Columns(StolbecIzmObjHWND).HeaderText = "Izm ObjHWND"
            .Columns(StolbecIzmObjHWND).Name = "IzmObjHWND"
            .Columns(StolbecIzmNameBlock).HeaderText = "IzmNameBlock"
            .Columns(StolbecIzmNameBlock).Name = "IzmNameBlock"
            .Columns(StolbecIzmNameAtribut).HeaderText = "IzmNameAtribut"
            .Columns(StolbecIzmNameAtribut).Name = "IzmNameAtribut"
            .Columns(StolbecIzmStil).HeaderText = "IzmStil"
            .Columns(StolbecIzmStil).Name = "IzmStil"
            .Columns(StolbecIzmVisota).HeaderText = "IzmVisota"
            .Columns(StolbecIzmVisota).Name = "IzmVisota"
            .Columns(StolbecIzmTablX).HeaderText = "IzmTablX"
            .Columns(StolbecIzmTablX).Name = "IzmTablX"
            .Columns(StolbecIzmTablY).HeaderText = "IzmTablY"
            .Columns(StolbecIzmTablY).Name = "IzmTablY"


            ' The frame columns use literal captions that match their Names with a space before
            ' "HWND"; only MashtabRamki below takes a Lang_ caption.
            .Columns(StolbecRamkaHWND).HeaderText = "Ramka HWND"
            .Columns(StolbecRamkaHWND).Name = "RamkaHWND"
            .Columns(StolbecRamkaBlockHWND).HeaderText = "RamkaBlock HWND"
            .Columns(StolbecRamkaBlockHWND).Name = "RamkaBlockHWND"
            .Columns(StolbecRamkaREVERSFORMATHWND).HeaderText = "RamkaREVERSFORMAT HWND"
            .Columns(StolbecRamkaREVERSFORMATHWND).Name = "RamkaREVERSFORMATHWND"
            .Columns(StolbecRamkaSPDSCSOFTHWND).HeaderText = "RamkaSPDSCSOFT HWND"
            .Columns(StolbecRamkaSPDSCSOFTHWND).Name = "RamkaSPDSCSOFTHWND"
            .Columns(StolbecRamkaTablicaHWND).HeaderText = "RamkaTablica HWND"
            .Columns(StolbecRamkaTablicaHWND).Name = "RamkaTablicaHWND"
            .Columns(StolbecOtstupSnizuRamki).HeaderText = "OtstupSnizuRamki"
            .Columns(StolbecOtstupSnizuRamki).Name = "OtstupSnizuRamki"
            ' This is the one column in the frame block whose caption is translated, through
            ' Lang_MashtabFormat.
            .Columns(StolbecMashtabRamki).HeaderText = Lang_MashtabFormat
            .Columns(StolbecMashtabRamki).Name = "MashtabRamki"
            .Columns(StolbecMashtabSPDSCSOFT).HeaderText = "MashtabSPDSCSOFT"
            .Columns(StolbecMashtabSPDSCSOFT).Name = "MashtabSPDSCSOFT"


            ' The stamp, document and tab numbers, and drawing file columns use captions equal to
            ' their Names, apart from the case at StolbecDrawingFullPut.
            .Columns(StolbecShtampObject).HeaderText = "ShtampObject"
            .Columns(StolbecShtampObject).Name = "ShtampObject"
            .Columns(StolbecShtampHWND).HeaderText = "Shtamp HWND"
            .Columns(StolbecShtampHWND).Name = "ShtampHWND"
            .Columns(StolbecShtampTablNaprav).HeaderText = "ShtampTablNaprav"
            .Columns(StolbecShtampTablNaprav).Name = "ShtampTablNaprav"
            .Columns(StolbecNomerNameDoc).HeaderText = "NomerNameDoc"
            .Columns(StolbecNomerNameDoc).Name = "NomerNameDoc"
            .Columns(StolbecNomerVkladka).HeaderText = "NomerVkladka"
            .Columns(StolbecNomerVkladka).Name = "NomerVkladka"
            .Columns(StolbecDrawingSave).HeaderText = "DrawingSave"
            .Columns(StolbecDrawingSave).Name = "DrawingSave"
            .Columns(StolbecDrawingFolder).HeaderText = "DrawingFolder"
            .Columns(StolbecDrawingFolder).Name = "DrawingFolder"
            .Columns(StolbecDrawingFullPut).HeaderText = "DrawingFullPut"
            ' The caption reads "DrawingFullPut" but the Name is "DrawingFullPath", so a lookup by
            ' name must use the latter.
            .Columns(StolbecDrawingFullPut).Name = "DrawingFullPath"
            .Columns(StolbecDrawingNameRashirenie).HeaderText = "DrawingNameRashirenie"
            .Columns(StolbecDrawingNameRashirenie).Name = "DrawingNameRashirenie"
            .Columns(StolbecDrawingName).HeaderText = "DrawingName"
            .Columns(StolbecDrawingName).Name = "DrawingName"
            .Columns(StolbecDrawingRashirenie).HeaderText = "DrawingRashirenie"
            .Columns(StolbecDrawingRashirenie).Name = "DrawingRashirenie"
            ' In this block, only the PDF file name column gets a caption from the Lang_ strings.
            .Columns(StolbecNamePDF).HeaderText = Lang_PDFFileName
            .Columns(StolbecNamePDF).Name = "NamePDF"

            ' Three attribute block columns, each with its caption equal to its Name.
            .Columns(StolbecAtributBlockHWND).HeaderText = "AtributBlockHWND"
            .Columns(StolbecAtributBlockHWND).Name = "AtributBlockHWND"
            .Columns(StolbecAtributNameBlock).HeaderText = "AtributNameBlock"
            .Columns(StolbecAtributNameBlock).Name = "AtributNameBlock"
            .Columns(StolbecAtributNameAtribut).HeaderText = "AtributNameAtribut"
            .Columns(StolbecAtributNameAtribut).Name = "AtributNameAtribut"


            ' Cells of the row-number column are painted in the system Control colour, which sets
            ' them apart from the data cells; a back colour set on a row or a single cell would
            ' still take precedence.
            .Columns(StolbecNomerStroka).DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control

            ' Membership here decides whether a column is editable: columns whose index is in the
            ' set stay editable, all others become read-only, and sorting is switched off for
            ' every column either way. The set lists nineteen indices: Kolichestvo, Zadanie,
            ' NomerLista, Revizia, Naimenovanie, Shifr, NomerStranici, VsegoListov, Izm and the
            ' ten attributes.
            Dim doNotSortColumn As New HashSet(Of Integer) From {
                    StolbecKolichestvo,
                    StolbecZadanie,
                     StolbecNomerLista,
                     StolbecRevizia,
                  StolbecNaimenovanie,
                  StolbecShifr,
                  StolbecNomerStranici,
                  StolbecVsegoListov,
                  StolbecIzm,
                  StolbecAtribut1,
                  StolbecAtribut2,
                  StolbecAtribut3,
                  StolbecAtribut4,
                  StolbecAtribut5,
                  StolbecAtribut6,
                  StolbecAtribut7,
                  StolbecAtribut8,
                  StolbecAtribut9,
                  StolbecAtribut10
            }

            ' The loop covers all columns, including the inserted check box and button columns;
            ' item.Index is the position after the inserts, so it matches the Stolbec values in
            ' the set.
            For Each item As DataGridViewColumn In .Columns
                ' With NotSortable, a header click neither sorts rows nor shows a sort glyph, so
                ' rows keep the order in which they were filled.
                item.SortMode = DataGridViewColumnSortMode.NotSortable
                ' For example, StolbecKolichestvo is in the set, so its ReadOnly becomes False,
                ' while StolbecPrinter is not, so its ReadOnly becomes True. The PrintOnOff check
                ' box column is not listed either, so clicking it does not change its value,
                ' though code can still set it.
                item.ReadOnly = Not doNotSortColumn.Contains(item.Index)
            Next
        End With
    End Sub

End Class
