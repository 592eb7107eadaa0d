' Clears numbering from the drawings listed in the FormPrint grid, one row per sheet, for any mix
' of sheet number, total sheets and page number. For each row it reads the document path, the tab
' and, for each field, a holder-kind code, a handle, an attribute name and the sheet's minimum
' corner. It activates a document and tab only when they differ from the previous row's. It then
' deletes text objects, clears attributes, or calls IzmenitNomerSPDSCSOFT with empty text, and
' blanks the matching grid cells. A progress bar, a cancel flag checked on each row and an
' optional regeneration frame the loop.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports jalrorio.torvolio

Module NumerationUdalit
    Public Sub NumerationDelete(ByRef FormNumeration As FormTempNumeration, UdalitNomerLista As Boolean, UdalitVsegoListov As Boolean, UdalitNomerStranici As Boolean)
        ' With errors suppressed, a failure on one row's step moves on to the next statement
        ' rather than aborting the whole run.
        On Error Resume Next
        Dim NameDocument As String = ""
        Dim NameVkladka As String = ""
        ' These two remember the last document and tab activated successfully, carried across rows
        ' so that an unchanged sheet context is not activated again.
        Dim NameDocumentPerem As String = ""
        Dim NameVkladkaPerem As String = ""
        Dim NomerLista As String = ""
        Dim NomerListaObj As String = ""
        Dim NomerListaObjHWND As String = ""
        Dim NomerListaObjNameAtribut As String = ""
        Dim VsegoListov As String = ""
        Dim VsegoListovObj As String = ""
        Dim VsegoListovObjHWND As String = ""
        Dim VsegoListovObjNameAtribut As String = ""
        Dim NomerStranici As String = ""
        Dim NomerStraniciObj As String = ""
        Dim NomerStraniciObjHWND As String = ""
        Dim NomerStraniciObjNameAtribut As String = ""
        Dim TochnoObozTextFromTableToDouble As Double = 0
        ' The maximum-corner values are read for each row but never used below; only the minimum
        ' corner is passed on, as the frame origin.
        Dim TochnoMaxUgolTochkaXToDouble As Double = 0
        Dim TochnoMaxUgolTochkaYToDouble As Double = 0
        Dim TochnoMinUgolTochkaXToDouble As Double = 0
        Dim TochnoMinUgolTochkaYToDouble As Double = 0
        ''1,2,3,4,5
        FormNumerationModul.PrervatNumeration = False
        Dim TabDataTable As DataGridView = FormPrint.Print1Tablica
        Call ModulAPICAD.SubActivateCAD()
        ' The bar is advanced at the start of every row, including skipped ones, so it reaches
        ' RowCount unless the run is cancelled.
        FormNumeration.ZProgress.Maximum = TabDataTable.RowCount
        FormNumeration.ZProgress.NewValue(0)
        ''6
        For i As Integer = 0 To TabDataTable.RowCount - 1

            FormNumeration.ZProgress.NewValuePlusOdin()

            ' Cancelling only breaks the loop; the progress reset and optional regeneration after
            ' it still run.
            If FormNumerationModul.PrervatNumerationProverka() = True Then
                Exit For
            End If

            NameDocument = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNameDoc, i).Value)
            NameVkladka = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNameVkladka, i).Value)
            Dim NameDocumentAPI_FileName As String = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecDrawingFullPut, i).Value)
            Dim NomerListaAtribut As String = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerLista, i).Value)
            NomerListaObj = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerListaObj, i).Value)
            NomerListaObjHWND = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerListaObjHWND, i).Value)
            NomerListaObjNameAtribut = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerListaNameAtribut, i).Value)
            Dim VsegoListovAtribut As String = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecVsegoListov, i).Value)
            VsegoListovObj = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecVsegoListovObj, i).Value)
            VsegoListovObjHWND = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecVsegoListovObjHWND, i).Value)
            VsegoListovObjNameAtribut = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecVsegoListovNameAtribut, i).Value)
            Dim NomerStraniciAtribut As String = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerStranici, i).Value)
            NomerStraniciObj = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerStraniciObj, i).Value)
            NomerStraniciObjHWND = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerStraniciObjHWND, i).Value)
            NomerStraniciObjNameAtribut = API.CStr_IsNothingNullEmptyToStr(TabDataTable.Item(FormPrintModul.StolbecNomerStraniciNameAtribut, i).Value)
            TochnoMaxUgolTochkaXToDouble = API.CDbl_Text(TabDataTable.Item(FormPrintModul.StolbecTochnoMaxUgolTochkaX, i).Value)
            TochnoMaxUgolTochkaYToDouble = API.CDbl_Text(TabDataTable.Item(FormPrintModul.StolbecTochnoMaxUgolTochkaY, i).Value)
            TochnoMinUgolTochkaXToDouble = API.CDbl_Text(TabDataTable.Item(FormPrintModul.StolbecTochnoMinUgolTochkaX, i).Value)
            TochnoMinUgolTochkaYToDouble = API.CDbl_Text(TabDataTable.Item(FormPrintModul.StolbecTochnoMinUgolTochkaY, i).Value)
            ''6
            If NameDocumentPerem = NameDocumentAPI_FileName And NameVkladkaPerem = NameVkladka Then
            Else
                ' OrElse skips tab activation when the document fails. Clearing the memory makes
                ' the next row retry activation even if it names the same sheet, and this row is
                ' skipped entirely.
                If ModulAPICAD.DocActivate(NameDocumentAPI_FileName) = False OrElse ModulAPICAD.LayoutActivateByName(NameVkladka) = False Then
                    NameDocumentPerem = ""
                    NameVkladkaPerem = ""
                    Continue For
                End If
                Call ModulAPICAD.ZoomExtents()
            End If
            ' The context is recorded only after a successful or unchanged activation, so the
            ' comparison above always refers to a sheet that is really active.
            NameDocumentPerem = NameDocumentAPI_FileName
            NameVkladkaPerem = NameVkladka
            ''9
            If UdalitNomerLista = True Then
                ' A plain text holder is deleted outright, so all five cells for the field are
                ' blanked; the row no longer points at any object.
                If NomerListaObj = 1 Then 'Текст
                    Call ModulAPICAD.TextObjDeleteByHWND(NomerListaObjHWND)
                    TabDataTable.Item(FormPrintModul.StolbecNomerLista, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerListaObj, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerListaObjHWND, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerListaStil, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerListaVisota, i).Value = ""
                End If
                If NomerListaObj = 2 Then 'Атрибут
                    ' For an attribute only the value cell is blanked; the object, handle and
                    ' attribute-name cells stay, so the row still points at the holder.
                    Call ModulAPICAD.AtributClearByHWND(NomerListaObjHWND, NomerListaObjNameAtribut)
                    TabDataTable.Item(FormPrintModul.StolbecNomerLista, i).Value = ""
                End If
                If NomerListaObj = 4 Then 'SPDSCSOFT
                    ' The sheet's minimum corner is used as the frame origin, and an empty string
                    ' is written into the frame's sheet-number properties.
                    Call IzmenitNomerSPDSCSOFT(0, "", TochnoMinUgolTochkaXToDouble, TochnoMinUgolTochkaYToDouble)
                    TabDataTable.Item(FormPrintModul.StolbecNomerLista, i).Value = ""
                End If
                If NomerListaObj = 6 Then 'SPDSFormatTable
                    ' Kind 6 is cleared the same way as an attribute, through its handle and
                    ' attribute name, not through IzmenitNomerSPDSFormatTable.
                    Call ModulAPICAD.AtributClearByHWND(NomerListaObjHWND, NomerListaObjNameAtribut)
                    TabDataTable.Item(FormPrintModul.StolbecNomerLista, i).Value = ""
                End If
            End If
            ''9
            If UdalitVsegoListov = True Then
                If VsegoListovObj = 1 Then 'Текст
                    Call ModulAPICAD.TextObjDeleteByHWND(VsegoListovObjHWND)
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListov, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListovObj, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListovObjHWND, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListovStil, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListovVisota, i).Value = ""
                End If
                If VsegoListovObj = 2 Then 'Атрибут
                    Call ModulAPICAD.AtributClearByHWND(VsegoListovObjHWND, VsegoListovObjNameAtribut)
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListov, i).Value = ""
                End If
                If VsegoListovObj = 4 Then 'SPDSCSOFT
                    Call IzmenitNomerSPDSCSOFT(1, "", TochnoMinUgolTochkaXToDouble, TochnoMinUgolTochkaYToDouble)
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListov, i).Value = ""
                End If
                If VsegoListovObj = 6 Then 'SPDSFormatTable
                    Call ModulAPICAD.AtributClearByHWND(VsegoListovObjHWND, VsegoListovObjNameAtribut)
                    TabDataTable.Item(FormPrintModul.StolbecVsegoListov, i).Value = ""
                End If
            End If
            ''9
            If UdalitNomerStranici = True Then
                If NomerStraniciObj = 1 Then 'Текст
                    Call ModulAPICAD.TextObjDeleteByHWND(NomerStraniciObjHWND)
                    TabDataTable.Item(FormPrintModul.StolbecNomerStranici, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerStraniciObj, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerStraniciObjHWND, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerStraniciStil, i).Value = ""
                    TabDataTable.Item(FormPrintModul.StolbecNomerStraniciVisota, i).Value = ""
                End If
                If NomerStraniciObj = 2 Then 'Атрибут
                    Call ModulAPICAD.AtributClearByHWND(NomerStraniciObjHWND, NomerStraniciObjNameAtribut)
                    TabDataTable.Item(FormPrintModul.StolbecNomerStranici, i).Value = ""
                End If
                If NomerStraniciObj = 4 Then 'SPDSCSOFT
                    Call IzmenitNomerSPDSCSOFT(2, "", TochnoMinUgolTochkaXToDouble, TochnoMinUgolTochkaYToDouble)
                    TabDataTable.Item(FormPrintModul.StolbecNomerStranici, i).Value = ""
                End If
                If NomerStraniciObj = 6 Then 'SPDSFormatTable
                    Call ModulAPICAD.AtributClearByHWND(NomerStraniciObjHWND, NomerStraniciObjNameAtribut)
                    TabDataTable.Item(FormPrintModul.StolbecNomerStranici, i).Value = ""
                End If
            End If

        Next
        ' Only the local reference is dropped; the grid on FormPrint keeps its now-edited rows.
        TabDataTable = Nothing
        ' '10
        FormNumeration.ZProgress.NewValue(0)
        ' Regeneration runs only when the form asks for it; a second pass with True is added when
        ' the SPDS option on FormPrint is checked.
        If FormNumeration.Check_RegenPosle.Checked = True Then
            Call ModulAPICAD.RegenActiveViewport(False)
            If FormPrint.Check_UchetSPDS.Checked = True Then
                Call ModulAPICAD.RegenActiveViewport(True)
            End If
        End If
    End Sub

End Module
