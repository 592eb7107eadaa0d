' Places a numbering text on a named layout and returns an empty string on success or an error
' message otherwise. It first makes sure the target layer and text style exist, then takes the
' insertion point from ParamPoiskText according to the numbering kind. It then creates the text
' and passes the new object's handle back through StrObjectHWND.
#If nanocad Then
Imports kompasautocadcaddll
Imports kompasautocadcaddll.ModulAPIPublic
#Else
Imports kompasautocadcaddll
Imports kompasautocadcaddll.ModulAPIPublic
#End If

Module NumerationAutoSozdat

    Function AutoSozdatTextNomer(TextNomerTyp As FormNumerationModul.NumerationTypNomer, LayoutName As String, LayerName As String, MashtabActivRamki As Double, TextStroka As String, TextStilName As String, TextVisota As Double, TextFontName As String, ByRef StrObjectHWND As String) As String
        ' Errors in the helper calls do not stop the function, so success is judged only by
        ' whether a text object came back.
        On Error Resume Next

        LayerAdd(LayerName, LayerOnTrue, LayerLockFalse, LayerFreezeFalse, LayerColorNone, LayerLineWeightNone, LayerPlotTrue, LayerActivateFalse)
        TextStylesAdd(TextStilName, TextFontName, FontJirniiFalse, FontKursivFalse, 5, 1, 0)

        ' Grows with the active frame's scale, for example a scale of 2 gives 20.
        Dim TableMaket = 10 * MashtabActivRamki
        Dim TableVotstup = 5
        Dim TableBoldLine = 0
        Dim TextSpacing = 1.0
        Dim TextLayer = LayerName
        Dim UpDownStacking = ""
        Dim TextX As Double
        Dim TextY As Double
        Dim TextObject As Object
        ' Any other kind leaves TextX and TextY at zero.
        Select Case TextNomerTyp
            Case FormNumerationModul.NumerationTypNomer.List
                TextX = ParamPoiskText.NomerLista.CoordX
                TextY = ParamPoiskText.NomerLista.CoordY
            Case FormNumerationModul.NumerationTypNomer.VsegoListov
                TextX = ParamPoiskText.VsegoListov.CoordX
                TextY = ParamPoiskText.VsegoListov.CoordY
            Case FormNumerationModul.NumerationTypNomer.Stranica
                TextX = ParamPoiskText.NomerStranici.CoordX
                TextY = ParamPoiskText.NomerStranici.CoordY
        End Select

        Select Case AppMarkaCAD
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
        End Select

        TextObject = TextAddByNameLayout(LayoutName, TextX, TextY, TableMaket, TableVotstup, TextStroka, TextVisota, TableBoldLine, TextSpacing, TextStilName, TextLayer, UpDownStacking)
        If Not TextObject Is Nothing Then
            ' StrObjectHWND is written only here, so on failure the caller's value is left
            ' unchanged.
            StrObjectHWND = ObjectGetObjectHWND(TextObject)
            AutoSozdatTextNomer = ""
        Else
            AutoSozdatTextNomer = "Error AutoSozdatTextNomer"
        End If

    End Function
End Module
