''' <summary>
''' Places one text label or block at each frame listed in the print table, inside the connected CAD
''' drawing. SubStartSozdatText is the entry point: it needs a CAD connection and at least one row,
''' clears the shared Prervat cancel flag, then runs SubSozdatText. SubSozdatText reads every
''' setting from the form once and walks the rows in order. For each row it switches document and
''' layout only when they change, creates the layer, builds the text from the naming template and a
''' running number, and places it at an offset from a frame corner, scaled by that frame's scale.
''' Progress is reported through the shared Zagruzka variables, which are raised before the loop and
''' cleared after it.
''' </summary>
Module FormSozdatTextModul

    Public Sub SubStartSozdatText(ByRef FormSozdatText As FormTempSozdatText, ByVal AutoStart As Boolean)
        On Error Resume Next

        If ModulStart.GetCADPodklusen(True) = False Then Exit Sub

        ' With an empty table there is nothing to place, and no completion message is shown.
        If FormPrint.Print1Tablica.RowCount = 0 Then Exit Sub

        ' Prervat is tested before each row, so clearing it here stops an earlier cancel from
        ' ending this run at once.
        Prervat = False

        SubSozdatText(FormSozdatText)

        If AutoStart = False Then MessageProcessCompleted()

    End Sub

    Private Sub SubSozdatText(ByRef FormSozdatText As FormTempSozdatText)
        ' A failing CAD call is skipped and the run goes on, so one bad row does not stop the
        ' rest.
        On Error Resume Next

        ' These hold the previous row's document, path, layout and layer name. Rows that repeat
        ' them skip activation and layer creation.
        Dim StarNameDoc As String = ""
        Dim StarNameCad As String = ""
        Dim StarNameVkladka As String = ""
        Dim StarStilText As String = ""

        Dim TextStilImia As String = FormSozdatText.Text_StilImia.Text
        Dim TextStilSrift As String = FormSozdatText.Text_StilSrift.Text
        Dim TextVisota As Double
        TextVisota = torvolio.API.CDbl_Text(FormSozdatText.Text_TextVisota.Text)
        Dim CoordX As Double
        CoordX = torvolio.API.CDbl_Text(FormSozdatText.Text_CoordX.Text)
        Dim CoordY As Double
        CoordY = torvolio.API.CDbl_Text(FormSozdatText.Text_CoordY.Text)
        Dim Rotatin As Integer
        If FormSozdatText.Check_TextVertical.Checked Then
            Rotatin = 90
        Else
            Rotatin = 0
        End If
        ' Left, centre and right map to 4, 5 and 6 for TextAddByNameLayout. With no option checked
        ' the value stays 0.
        Dim VyvnivanieText As Integer
        If FormSozdatText.Radio_ViravnivanieTextLeft.Checked Then VyvnivanieText = 4
        If FormSozdatText.Radio_ViravnivanieTextCentr.Checked Then VyvnivanieText = 5
        If FormSozdatText.Radio_ViravnivanieTextPravo.Checked Then VyvnivanieText = 6

        ' With 0, each row takes its layer from the frame's StolbecRamkaSloi column. With 1, the
        ' typed name is used for every row.
        Dim PolSloi As Integer
        If FormSozdatText.Radio_SloiPoRamke.Checked Then PolSloi = 0
        If FormSozdatText.Radio_SloiPolzovatel.Checked Then PolSloi = 1
        Dim StrokaNameSloi As String = FormSozdatText.Text_NameSloi.Text

        Dim TypBlock As Integer
        If FormSozdatText.Radio_VstavitBlockIzCollection.Checked Then TypBlock = 0
        If FormSozdatText.Radio_VstavitBlockIzFile.Checked Then TypBlock = 1
        Dim StrokaNameBlock As String = FormSozdatText.Text_NameBlock.Text
        Dim StrokaPutBlock As String = FormSozdatText.Text_PutFileVstavitBlock.Text

        ' The maximum is the row count, and the counter rises once per row, skipped rows included.
        ZagruzkaNameProcess = FormSozdatText.Text
        ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = ""
        ZagruzkaMaximum = FormPrint.Print1Tablica.RowCount
        ZagruzkaFormShow = True

        Dim NameShablonFile As String = FormSozdatText.Text_StrokaNameFile.Text
        ' Turns Nothing into an empty string, so GetName always receives a string.
        If String.IsNullOrEmpty(NameShablonFile) Then NameShablonFile = ""
        Dim NazvanieRazdelitel As String = FormSozdatText.Text_Razdelitel.Text
        If String.IsNullOrEmpty(NazvanieRazdelitel) Then NazvanieRazdelitel = ""
        Dim NomerNameVVodi As Integer = 1
        NomerNameVVodi = torvolio.API.CDbl_Text(FormSozdatText.Control_NomerName.Text_StartNomer.Text)

        With FormPrint.Print1Tablica
            For j As Integer = 0 To .RowCount - 1
                If Prervat Then Exit For
                ZagruzkaItemProgressBar += 1

                Dim StarNameCadS As String = .Item(StolbecNameDoc, j).Value
                Dim StarNameVkladkaS As String = .Item(StolbecNameVkladka, j).Value
                Dim StarNameDocS As String = .Item(StolbecDrawingFullPut, j).Value
                Dim StarMashtabRamki As Double = torvolio.API.CDbl_Text(.Item(StolbecMashtabRamki, j).Value)
                Dim MaxUgolTochkaX As Double = torvolio.API.CDbl_Text(.Item(StolbecTochnoMaxUgolTochkaX, j).Value)
                Dim MaxUgolTochkaY As Double = torvolio.API.CDbl_Text(.Item(StolbecTochnoMaxUgolTochkaY, j).Value)
                Dim MinUgolTochkaX As Double = torvolio.API.CDbl_Text(.Item(StolbecTochnoMinUgolTochkaX, j).Value)
                Dim MinUgolTochkaY As Double = torvolio.API.CDbl_Text(.Item(StolbecTochnoMinUgolTochkaY, j).Value)
                Dim StarNazvanieSloi As String = ""
                If PolSloi = 0 Then
                    StarNazvanieSloi = .Item(StolbecRamkaSloi, j).Value
                Else
                    StarNazvanieSloi = StrokaNameSloi
                End If

                ' On an activation failure the cache is cleared so the next row retries. The
                ' number still advances, so rows keep the number of their position: starting at 1
                ' with row 2 failing, rows 1 and 3 get 1 and 3.
                If StarNameDoc = StarNameCadS And StarNameCad = StarNameDocS And StarNameVkladka = StarNameVkladkaS Then
                Else
                    If ModulAPICAD.DocActivate(StarNameDocS) = False OrElse ModulAPICAD.LayoutActivateByName(StarNameVkladkaS) = False Then
                        StarNameDoc = ""
                        StarNameCad = ""
                        StarNameVkladka = ""
                        NomerNameVVodi += 1
                        Continue For
                    End If
                End If
                ' The layer is added again only when the document or the layer name differs from
                ' the previous row.
                If StarNameDoc = StarNameCadS And StarNameCad = StarNameDocS And StarStilText = StarNazvanieSloi Then
                Else
                    ModulAPICAD.LayerAdd(StarNazvanieSloi, True, False, False, "", "", True, True)
                End If

                ' Cached only after activation succeeded, so the next row compares against the
                ' layout that is really active.
                StarNameDoc = StarNameCadS
                StarNameVkladka = StarNameVkladkaS
                StarNameCad = StarNameDocS
                StarStilText = StarNazvanieSloi

                Dim SrokaText As String = ""
                Dim mTextLineHeight As Double
                If FormSozdatText.Check_VstavitBlock.Checked = False Then
                    ModulAPICAD.TextStylesAdd(TextStilImia, TextStilSrift, False, False, 5, 1, 0)
                    ModulAPICAD.TextStylesActivate(TextStilImia)
                    SrokaText = FormSozdatText.Control_NomerName.GetName(FormPrint.Print1Tablica, NameShablonFile, j, NomerNameVVodi, NazvanieRazdelitel, True, "", "")
                End If
                ' For example, 5 characters, height 2.5 and frame scale 10 give 5 * 2.5 * 10 = 125.
                ' In block mode SrokaText stays empty, so
                ' the value is 0.
                mTextLineHeight = SrokaText.Length * TextVisota * StarMashtabRamki
                ' The default corner is lower right (maximum X, minimum Y), and the offsets are
                ' scaled by the frame's scale. With MaxUgolTochkaX 420, CoordX -10 and scale 2, X
                ' is 420 - 20 = 400. The checks run in order, so the last checked corner wins.
                Dim PointX As Double = MaxUgolTochkaX + (CoordX * StarMashtabRamki)
                Dim PointY As Double = MinUgolTochkaY + (CoordY * StarMashtabRamki)
                If FormSozdatText.Radio_InsUgolPN.Checked Then
                    PointX = MaxUgolTochkaX + (CoordX * StarMashtabRamki)
                    PointY = MinUgolTochkaY + (CoordY * StarMashtabRamki)
                End If
                If FormSozdatText.Radio_InsUgolPV.Checked Then
                    PointX = MaxUgolTochkaX + (CoordX * StarMashtabRamki)
                    PointY = MaxUgolTochkaY + (CoordY * StarMashtabRamki)
                End If
                If FormSozdatText.Radio_InsUgolLV.Checked Then
                    PointX = MinUgolTochkaX + (CoordX * StarMashtabRamki)
                    PointY = MaxUgolTochkaY + (CoordY * StarMashtabRamki)
                End If
                If FormSozdatText.Radio_InsUgolLN.Checked Then
                    PointX = MinUgolTochkaX + (CoordX * StarMashtabRamki)
                    PointY = MinUgolTochkaY + (CoordY * StarMashtabRamki)
                End If
                ' Only the block insert uses this array. Z is always 0.
                Dim PunktInsText(2) As Double
                PunktInsText(0) = PointX
                PunktInsText(1) = PointY
                PunktInsText(2) = 0
                If FormSozdatText.Check_VstavitBlock.Checked = False Then
                    ModulAPICAD.TextAddByNameLayout(StarNameVkladkaS, PointX, PointY, mTextLineHeight, VyvnivanieText, SrokaText, TextVisota, Rotatin, 1, TextStilImia, StarNazvanieSloi, "")
                Else
                    ' Collection mode does nothing before the insert by name below.
                    If TypBlock = 0 Then

                    Else
                        Dim NameBlockShablon As String = StrokaPutBlock
                        NameBlockShablon = NameBlockShablon.Replace("\", "/")
                        ' An unset Double array is all zeros, so the file goes in at the origin
                        ' and its reference is erased at once. The row's visible block comes from
                        ' the insert by StrokaNameBlock.
                        Dim PunktInsBlock(2) As Double
                        Dim mBlkaS As Object = ModulAPICAD.BlockInsertActiveSpace(PunktInsBlock, NameBlockShablon, 1, 0)
                        mBlkaS.Erase()
                        mBlkaS = Nothing
                    End If
                    ModulAPICAD.BlockInsertActiveSpace(PunktInsText, StrokaNameBlock, 1, 0)
                End If

                ' Advances once per placed row, in step with the advance made for skipped rows.
                NomerNameVVodi += 1
            Next
        End With

        ' Cleared both when the loop finishes and when Prervat ends it early.
        ZagruzkaFormShow = False
    End Sub

End Module
