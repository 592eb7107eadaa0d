' Writes one numbering string (sheet number, total sheets or page number) into the frame object
' whose origin matches the given corner point, through the server held in ModulAPICAD. It first
' connects to the server and builds an origin query from MinPointX and MinPointY. It then writes
' TextStrokaNomer into up to three property names that ParamPoiskSPDS configures for the chosen
' kind. NumerationDelete calls it with an empty string to blank these fields.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports jalrorio.torvolio

Module NumerationSPDSCSOFT
    Public Sub IzmenitNomerSPDSCSOFT(TextNomerTyp As Integer, TextStrokaNomer As String, MinPointX As Double, MinPointY As Double)
        ' Any runtime failure, such as no frame at that origin or an unknown property name, is
        ' skipped, so the sub never raises to its caller.
        On Error Resume Next
        ''2
        Call ModulAPICAD.SPDSCSOFTGetServer()
        ' SPDSCSOFTGetServer is expected to fill McCOM2Server; while it is Nothing no query can
        ' run, so the sub returns without writing.
        If ModulAPICAD.McCOM2Server Is Nothing Then
            Exit Sub
        End If
        ''3
        Dim ParamSymFrame As String = "OriginX=" & MinPointX & ";" & "OriginY=" & MinPointY & ""
        ' Decimal commas become points after joining, so with MinPointX 12,5 and MinPointY 40 the
        ' query reads "OriginX=12.5;OriginY=40"; the ";" separator has no comma and is unaffected.
        ParamSymFrame = ParamSymFrame.Replace(",", ".")
        ' Only Item(1) of the result is written below, so if several frames share this origin only
        ' the first one changes.
        Dim KolObj As Object = ModulAPICAD.SPDSCSOFTGetQueryByParam("SymFrame", ParamSymFrame)
        ''6
        Select Case TextNomerTyp
            Case 0 'Номер листа
                '1 2 3 4 5
                Dim NomerLista1 As String = ParamPoiskSPDS.NomerLista1
                Dim NomerLista2 As String = ParamPoiskSPDS.NomerLista2
                Dim NomerLista3 As String = ParamPoiskSPDS.NomerLista3
                ' Each of the three configured names gets the same text; an empty name means that
                ' slot is not set up and is skipped.
                If NomerLista1 <> "" Then
                    KolObj.Item(1).Properties(NomerLista1) = TextStrokaNomer
                End If
                If NomerLista2 <> "" Then
                    KolObj.Item(1).Properties(NomerLista2) = TextStrokaNomer
                End If
                If NomerLista3 <> "" Then
                    KolObj.Item(1).Properties(NomerLista3) = TextStrokaNomer
                End If
            Case 1 'Всего листов
                '1 2 3 4 5 6
                Dim VsegoListov1 As String = ParamPoiskSPDS.VsegoListov1
                Dim VsegoListov2 As String = ParamPoiskSPDS.VsegoListov2
                Dim VsegoListov3 As String = ParamPoiskSPDS.VsegoListov3
                If VsegoListov1 <> "" Then
                    KolObj.Item(1).Properties(VsegoListov1) = TextStrokaNomer
                End If
                If VsegoListov2 <> "" Then
                    KolObj.Item(1).Properties(VsegoListov2) = TextStrokaNomer
                End If
                If VsegoListov3 <> "" Then
                    KolObj.Item(1).Properties(VsegoListov3) = TextStrokaNomer
                End If
            Case 2 'Номер страницы
                'ГОСТ ISO 7200-2004(2011)
                'Номер страницы следует проставлять всякий раз, когда страница заново начинает свою нумерацию с единицы. Номер может состоять из целого числа и следующих за ним с разделителями подчиненных чисел. В таблице штампа следует расположить в одной ячейке полностью (без проставления запятых) целый номер страницы с его подчиненными номерами каждой страницы.
                '15 16 18
                Dim NomerStranici1 As String = ParamPoiskSPDS.NomerStranici1
                Dim NomerStranici2 As String = ParamPoiskSPDS.NomerStranici2
                Dim NomerStranici3 As String = ParamPoiskSPDS.NomerStranici3
                If NomerStranici1 <> "" Then
                    KolObj.Item(1).Properties(NomerStranici1) = TextStrokaNomer
                End If
                If NomerStranici2 <> "" Then
                    KolObj.Item(1).Properties(NomerStranici2) = TextStrokaNomer
                End If
                If NomerStranici3 <> "" Then
                    KolObj.Item(1).Properties(NomerStranici3) = TextStrokaNomer
                End If
            ' Any other TextNomerTyp leaves with no write, although the frame query above has
            ' already run.
            Case Else
                Exit Sub
        End Select
    End Sub
End Module
