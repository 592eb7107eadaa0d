' Tags drawing objects with an XData marker named REVERSOBJECT, removes that marker along with
' REVERSFORMAT, and highlights objects that carry either one. Adding and removing let the user
' pick objects in the active drawing, filtered by entity type. Viewing instead selects the whole
' drawing by XData application name. SubAddTableReversObject walks the rows of FormPrint's table,
' switches drawing and layout as needed, and tags each frame by its handle string. Every routine
' runs under On Error Resume Next, so a failing step does not stop the rest.
Imports jalrorio.torvolio

Module FormReversObjectModul

    Public Sub SubAddReversObject()
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub

        SubActivateCAD()

        Dim SS1 = GetSelectionSetsRandomNameAdd(True)
        Dim Filtr(0) As Short
        Dim Znachen(0) As Object
        ' Group code 0 filters by entity type, so the on-screen pick keeps only objects whose type
        ' is in this comma-separated list.
        Filtr(0) = 0 : Znachen(0) = "LINE,LWPOLYLINE,SPDSPSEUDOPOLYLINE,INSERT,VIEWPORT,Sheet,DrawingName,DrawingName1,DrawingName2,DrawingName3,Drawing type,Drawing type1,Drawing type2,Drawing type3"
        SS1.SelectOnScreen(Filtr, Znachen)

        If SS1.Count = 0 Then
            TopMostMessageBox.Show(Lang_NoObjectsToProcess, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The count includes only objects whose marking succeeded; entries that are Nothing or
        ' whose marking fails are not counted.
        Dim CountObject% = 0
        For Each acEnt As Object In SS1
            If acEnt Is Nothing Then Continue For
            ' Clearing first makes Err.Number reflect only this marking call, since under On Error
            ' Resume Next an earlier error would otherwise still be set.
            Err.Clear()
            XDataSetParam(acEnt, "REVERSOBJECT", "REVERSOBJECT")
            If Err.Number = 0 Then CountObject += 1
        Next
        TopMostMessageBox.Show("Ok. Count Object = " & CountObject, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

        ' Only the active drawing is saved, because every picked object comes from it.
        If ParamFormReversObject.Settings.Check_SaveFileReversObject.Value = True Then
            DocSaveActiveDoc()
        End If

    End Sub

    Public Sub SubRemoveReversObject()
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub

        SubActivateCAD()

        Dim SS1 = GetSelectionSetsRandomNameAdd(True)
        Dim Filtr(0) As Short
        Dim Znachen(0) As Object
        Filtr(0) = 0 : Znachen(0) = "LINE,LWPOLYLINE,SPDSPSEUDOPOLYLINE,INSERT,VIEWPORT,Sheet,DrawingName,DrawingName1,DrawingName2,DrawingName3,Drawing type,Drawing type1,Drawing type2,Drawing type3"
        SS1.SelectOnScreen(Filtr, Znachen)

        If SS1.Count = 0 Then
            TopMostMessageBox.Show(Lang_NoObjectsToProcess, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Unlike adding, this reports the full selection size taken before the loop, including
        ' Nothing entries and objects that had no marker.
        Dim CountObject% = SS1.Count
        For Each acEnt As Object In SS1
            If acEnt Is Nothing Then Continue For
            XDataDeleteParam(acEnt, "REVERSOBJECT")
            ' Both markers are removed, so the object no longer matches SubViewReversObject's
            ' filter, which accepts either name.
            XDataDeleteParam(acEnt, "REVERSFORMAT")
        Next
        TopMostMessageBox.Show("Ok. Delete - Count Object = " & CountObject, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

    End Sub

    Public Sub SubViewReversObject()
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub

        SubActivateCAD()

        Dim SS1 = GetSelectionSetsRandomNameAdd(True)
        Dim Filtr(0) As Short
        Dim Znachen(0) As Object
        ' Code 1001 is the XData application name, and mode 5 selects the entire drawing without
        ' prompting, keeping objects registered under either name.
        Filtr(0) = 1001 : Znachen(0) = "REVERSOBJECT,REVERSFORMAT"
        SS1.Select(5, , , Filtr, Znachen)

        If SS1.Count = 0 Then
            TopMostMessageBox.Show(Lang_NoObjectsToProcess, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim CountObject% = SS1.Count
        For Each acEnt As Object In SS1
            If acEnt Is Nothing Then Continue For
            ' Highlighting is only visual and changes nothing in the file.
            acEnt.HighLight(True)
        Next
        TopMostMessageBox.Show("Ok. Count Object = " & CountObject, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

    End Sub

    Public Sub SubAddTableReversObject(Auto As Boolean)
        On Error Resume Next
        Dim OldDoc$ = "", OldLayout$ = ""

        If Not GetCADPodklusen(True) Then Exit Sub

        SubActivateCAD()

        Dim Count% = 0
        ' Activation happens only when a value differs from the previous row. Rows grouped by
        ' drawing and layout therefore avoid repeated switching.
        For C = 0 To FormPrint.Print1Tablica.RowCount - 1

            Dim CurrentLayout$ = FormPrint.Print1Tablica.Item(StolbecNameVkladka, C).Value
            Dim HWNDString$ = FormPrint.Print1Tablica.Item(StolbecRamkaHWND, C).Value
            Dim CurrentDoc$ = FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, C).Value

            'текущий чертеж узнаем так ибо к моменту открытия формы он уже активный всегда
            If OldDoc <> CurrentDoc Then
                DocActivate(CurrentDoc)
            End If

            'текущий лист узнаем так ибо к моменту открытия формы он уже активный всегда
            If OldLayout <> CurrentLayout Or OldDoc <> CurrentDoc Then
                ' A new drawing forces layout activation even when the layout name matches the
                ' previous row, because that name now belongs to another drawing.
                LayoutActivateByName(CurrentLayout)
            End If

            'Ставим на рамку признак REVERSOBJECT
            XDataSetParamByHWND(HWNDString, "REVERSOBJECT", "REVERSOBJECT")

            ' Counted for each row whether or not the marking succeeded, since errors are ignored
            ' here.
            Count += 1

            OldDoc = CurrentDoc
            OldLayout = CurrentLayout

        Next

        ' When Auto is True only the summary box is skipped, and saving below still applies.
        If Not Auto Then
            TopMostMessageBox.Show("Ok. Count Object = " & Count, NamePrograma, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End If

        If ParamFormReversObject.Settings.Check_SaveFileReversObject.Value = True Then
            ' All open drawings are saved because the rows may span several drawings.
            DocSaveAllDoc()
        End If

    End Sub

End Module
