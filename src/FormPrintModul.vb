' Runs the print form's module-level procedures: closing or hiding the program, refreshing the
' table from a template, adding split formats to combos, zooming the CAD view to a row's frame,
' picking layers and block names in the drawing, pre-print checks, opening the listed drawings,
' and saving and restoring the form size in an INI file. Most procedures read and write FormPrint
' controls directly and reach the drawing through helpers such as GetCADPodklusen,
' GetSelectionSetsRandomNameAdd and ModulAPICAD, returning early when the connection check fails.
' Every routine except GetSPDSCSOFT runs under On Error Resume Next, so a failing statement is
' skipped and execution continues with the next one. CloseProgramm calls SaveFormSize before it
' hides or closes the form, and GetFormSize reads back the same keys.
Imports System.IO
Imports jalrorio.torvolio
Module FormPrintModul

    ''' <summary>
    ''' Column indices into FormPrint.Print1Tablica, passed as the first argument of .Item(column,
    ''' row). The values run consecutively from 0 to 133 with no gaps or repeats, and each must
    ''' match the position of the grid column it names. They are Public fields, not constants, so
    ''' any code can reassign them.
    ''' </summary>
    Public StolbecNomerStroka As Integer = 0
    Public StolbecByLine As Integer = 1
    Public StolbecZadanie As Integer = 2
    Public StolbecNameDoc As Integer = 3
    Public StolbecNameVkladka As Integer = 4
    Public StolbecFormatLista As Integer = 5
    Public StolbecNomerLista As Integer = 6
    Public StolbecRevizia As Integer = 7
    Public StolbecPechatIliNet As Integer = 8
    Public StolbecPrinter As Integer = 9
    Public StolbecPechatNaListe As Integer = 10
    Public StolbecStilPechati As Integer = 11
    Public StolbecKolichestvo As Integer = 12
    Public StolbecNaimenovanie As Integer = 13
    Public StolbecShifr As Integer = 14
    Public StolbecNomerStranici As Integer = 15
    Public StolbecVsegoListov As Integer = 16
    Public StolbecIzm As Integer = 17
    Public StolbecShtampForma As Integer = 18
    Public StolbecPokazatRamku As Integer = 19
    Public StolbecMashtabPechati As Integer = 20
    Public StolbecSmecheniePechati As Integer = 21
    Public StolbecOrientaciaLista As Integer = 22
    Public StolbecPerevorotLista As Integer = 23
    Public StolbecPrirostLista As Integer = 24
    Public StolbecAtribut1 As Integer = 25
    Public StolbecAtribut2 As Integer = 26
    Public StolbecAtribut3 As Integer = 27
    Public StolbecAtribut4 As Integer = 28
    Public StolbecAtribut5 As Integer = 29
    Public StolbecAtribut6 As Integer = 30
    Public StolbecAtribut7 As Integer = 31
    Public StolbecAtribut8 As Integer = 32
    Public StolbecAtribut9 As Integer = 33
    Public StolbecAtribut10 As Integer = 34
    Public StolbecNameBlok As Integer = 35
    Public StolbecNameBlokU As Integer = 36
    Public StolbecRamkaSloi As Integer = 37
    Public StolbecRamkaObject As Integer = 38
    Public StolbecSortMinCoordX As Integer = 39
    Public StolbecSortMinCoordY As Integer = 40
    Public StolbecPrintPointX1 As Integer = 41
    Public StolbecPrintPointY1 As Integer = 42
    Public StolbecPrintPointX2 As Integer = 43
    Public StolbecPrintPointY2 As Integer = 44
    Public StolbecTochnoMaxUgolTochkaX As Integer = 45
    Public StolbecTochnoMaxUgolTochkaY As Integer = 46
    Public StolbecTochnoMinUgolTochkaX As Integer = 47
    Public StolbecTochnoMinUgolTochkaY As Integer = 48
    Public StolbecPoiskKopiaCeloeMaxZnacX As Integer = 49
    Public StolbecPoiskKopiaCeloeMaxZnacY As Integer = 50
    Public StolbecPoiskKopiaCeloeMinZnacX As Integer = 51
    Public StolbecPoiskKopiaCeloeMinZnacY As Integer = 52
    Public StolbecPoiskKopiaCeloeRamkaDlina As Integer = 53
    Public StolbecPoiskKopiaCeloeRamkaVisota As Integer = 54
    Public StolbecNomerListaObj As Integer = 55
    Public StolbecNomerListaObjHWND As Integer = 56
    Public StolbecNomerListaNameBlock As Integer = 57
    Public StolbecNomerListaNameAtribut As Integer = 58
    Public StolbecNomerListaStil As Integer = 59
    Public StolbecNomerListaVisota As Integer = 60
    Public StolbecNomerListaTablX As Integer = 61
    Public StolbecNomerListaTablY As Integer = 62
    Public StolbecVsegoListovObj As Integer = 63
    Public StolbecVsegoListovObjHWND As Integer = 64
    Public StolbecVsegoListovNameBlock As Integer = 65
    Public StolbecVsegoListovNameAtribut As Integer = 66
    Public StolbecVsegoListovStil As Integer = 67
    Public StolbecVsegoListovVisota As Integer = 68
    Public StolbecVsegoListovTablX As Integer = 69
    Public StolbecVsegoListovTablY As Integer = 70
    Public StolbecNaimenovanieObj As Integer = 71
    Public StolbecNaimenovanieObjHWND As Integer = 72
    Public StolbecNaimenovanieNameBlock As Integer = 73
    Public StolbecNaimenovanieNameAtribut As Integer = 74
    Public StolbecNaimenovanieStil As Integer = 75
    Public StolbecNaimenovanieVisota As Integer = 76
    Public StolbecNaimenovanieTablX As Integer = 77
    Public StolbecNaimenovanieTablY As Integer = 78
    Public StolbecShifrObj As Integer = 79
    Public StolbecShifrObjHWND As Integer = 80
    Public StolbecShifrNameBlock As Integer = 81
    Public StolbecShifrNameAtribut As Integer = 82
    Public StolbecShifrStil As Integer = 83
    Public StolbecShifrVisota As Integer = 84
    Public StolbecShifrTablX As Integer = 85
    Public StolbecShifrTablY As Integer = 86
    Public StolbecNomerStraniciObj As Integer = 87
    Public StolbecNomerStraniciObjHWND As Integer = 88
    Public StolbecNomerStraniciNameBlock As Integer = 89
    Public StolbecNomerStraniciNameAtribut As Integer = 90
    Public StolbecNomerStraniciStil As Integer = 91
    Public StolbecNomerStraniciVisota As Integer = 92
    Public StolbecNomerStraniciTablX As Integer = 93
    Public StolbecNomerStraniciTablY As Integer = 94
    Public StolbecReviziaObj As Integer = 95
    Public StolbecReviziaObjHWND As Integer = 96
    Public StolbecReviziaNameBlock As Integer = 97
    Public StolbecReviziaNameAtribut As Integer = 98
    Public StolbecReviziaStil As Integer = 99
    Public StolbecReviziaVisota As Integer = 100
    Public StolbecReviziaTablX As Integer = 101
    Public StolbecReviziaTablY As Integer = 102
    Public StolbecIzmObj As Integer = 103
    Public StolbecIzmObjHWND As Integer = 104
    Public StolbecIzmNameBlock As Integer = 105
    Public StolbecIzmNameAtribut As Integer = 106
    Public StolbecIzmStil As Integer = 107
    Public StolbecIzmVisota As Integer = 108
    Public StolbecIzmTablX As Integer = 109
    Public StolbecIzmTablY As Integer = 110
    Public StolbecRamkaHWND As Integer = 111
    Public StolbecRamkaBlockHWND As Integer = 112
    Public StolbecRamkaREVERSFORMATHWND As Integer = 113
    Public StolbecRamkaSPDSCSOFTHWND As Integer = 114
    Public StolbecRamkaTablicaHWND As Integer = 115
    Public StolbecOtstupSnizuRamki As Integer = 116
    Public StolbecMashtabRamki As Integer = 117
    Public StolbecMashtabSPDSCSOFT As Integer = 118
    Public StolbecShtampObject As Integer = 119
    Public StolbecShtampHWND As Integer = 120
    Public StolbecShtampTablNaprav As Integer = 121
    Public StolbecNomerNameDoc As Integer = 122
    Public StolbecNomerVkladka As Integer = 123
    Public StolbecDrawingSave As Integer = 124
    Public StolbecDrawingFolder As Integer = 125
    Public StolbecDrawingFullPut As Integer = 126
    Public StolbecDrawingNameRashirenie As Integer = 127
    Public StolbecDrawingName As Integer = 128
    Public StolbecDrawingRashirenie As Integer = 129
    Public StolbecNamePDF As Integer = 130
    Public StolbecAtributBlockHWND As Integer = 131
    Public StolbecAtributNameBlock As Integer = 132
    Public StolbecAtributNameAtribut As Integer = 133

#Region "Закрытие программы"
    ''' <summary>
    ''' Returns False on every path that returns. The only real exit is the Environment.Exit branch,
    ''' which does not return to the caller.
    ''' </summary>
    Public Function CloseProgramm(ClickButtonVihod As Boolean) As Boolean
        On Error Resume Next
        ' A non-button close in the EXE build only hides the form when the settings flag is on,
        ' leaving the process and its state alive.
        If Not ClickButtonVihod Then
            If ParamFormNastrProgramm.Settings.Check_SvernutVmestoClose.Value Then
                If TypeProgStart = "EXE" Then
                    FormPrint.Hide()
                    Return False
                End If
            End If
        End If

        ' Outside the EXE build the program is never terminated here. Size and profile are saved
        ' and the form is hidden, without asking the user.
        If TypeProgStart <> "EXE" Then
            SaveFormSize()
            SaveActivProfilName(ActivProfilName)
            FormPrint.Hide()
            Return False
        Else
            ' Answering No cancels the close and leaves everything untouched.
            If torvolio.TopMostMessageBox.Show(LangAllModul.Lang_CloseProgramm, ModulAPIPublic.NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Return False
            End If

            If TypeProgStart = "EXE" Then
                ' The shutdown order is: set the flags, save size and profile, stop loading and
                ' dispose its object, close both forms, revoke the OLE message filter, then end
                ' the process with code 0. Because of On Error Resume Next, a failure in any step
                ' does not stop the later ones from running.
                ExitProgram = True
                SaveFormSize()
                SaveActivProfilName(ActivProfilName)

                ' ZagruzkaStop is raised before ZagruzkaClass.Dispose, so anything polling the
                ' flag can stop before the object is disposed.
                ZagruzkaStop = True
                ZagruzkaClass.Dispose()

                FormShablon.Close()

                FormPrint.Close()

                OleMessageFilter.Revoke()

                Environment.Exit(0)
            Else
                SaveFormSize()
                SaveActivProfilName(ActivProfilName)
                FormPrint.Hide()
            End If
            Return False
        End If

    End Function
#End Region

#Region "ПОМОЩЬ ДЛЯ ПРОГРАММЫ"
    Public Sub GetFileHelp()
        On Error Resume Next

        Environment.Exit(0)
    End Sub
#End Region

#Region "ОБНОВИТЬ ТАБЛИЦУ ПО ШАБЛОНУ"
    ''' <summary>
    ''' Does nothing unless MoznoIzmenitShablon is set. Otherwise it copies the template name from
    ''' FormPrint's combo into FormShablon's combo, clears Prervat, and re-sorts the print table.
    ''' Finally it selects row 0, so the first row is highlighted even when the table was already
    ''' sorted.
    ''' </summary>
    Public Sub SubObnovitTablPoShablonu()
        On Error Resume Next
        If Not MoznoIzmenitShablon Then Exit Sub

        FormShablon.Combo_Shabloni.Text = FormPrint.Combo_Shabloni.Text

        Prervat = False
        ' StartTempPOLYLINE only runs when ZapuskProgrammi is set. The sort and the row selection
        ' run either way.
        If ZapuskProgrammi Then
            StartTempPOLYLINE()
        End If

        SortirovkaPrintTablica()

        Grid.SubVidelitStroku(FormPrint.Print1Tablica, 0)
    End Sub
#End Region

#Region "ДОБАВИТЬ ФОРМАТЫ РАЗБИВКИ"
    ''' <summary>
    ''' For each item whose text is exactly "A4" or "A3", appends multi-sheet variants to the same
    ''' combo: 8 "--&gt;--" and 5 "--&gt;&gt;--" entries for A4, and 6 "--&gt;--" and 5
    ''' "--&gt;&gt;--" entries for A3. Nothing stops repeats, so calling it twice, or having "A4"
    ''' listed twice, adds the set again.
    ''' </summary>
    Public Sub SubDobavitFormatiRazbivkiNaListi(Combo As ComboBox)
        On Error Resume Next

        ' The For upper bound is evaluated once, so the items appended inside the loop are not
        ' visited again. With 2 starting items, only indices 0 and 1 are examined.
        For ir As Integer = 0 To Combo.Items.Count - 1
            Dim Forma = Combo.Items.Item(ir).ToString

            If Forma = "A4" Then
                Combo.Items.Add("-->--A4-2x1")
                Combo.Items.Add("-->--A4-3x1")
                Combo.Items.Add("-->--A4-4x1")
                Combo.Items.Add("-->--A4-5x1")
                Combo.Items.Add("-->--A4-6x1")
                Combo.Items.Add("-->--A4-7x1")
                Combo.Items.Add("-->--A4-8x1")
                Combo.Items.Add("-->--A4-9x1")

                Combo.Items.Add("-->>--A4-2x2")
                Combo.Items.Add("-->>--A4-3x2")
                Combo.Items.Add("-->>--A4-3x3")
                Combo.Items.Add("-->>--A4-4x3")
                Combo.Items.Add("-->>--A4-4x4")
            End If
            If Forma = "A3" Then

                Combo.Items.Add("-->--A3-2x1")
                Combo.Items.Add("-->--A3-3x1")
                Combo.Items.Add("-->--A3-4x1")
                Combo.Items.Add("-->--A3-5x1")
                Combo.Items.Add("-->--A3-6x1")
                Combo.Items.Add("-->--A3-7x1")

                Combo.Items.Add("-->>--A3-2x2")
                Combo.Items.Add("-->>--A3-3x2")
                Combo.Items.Add("-->>--A3-3x3")
                Combo.Items.Add("-->>--A3-4x3")
                Combo.Items.Add("-->>--A3-4x4")
            End If

        Next

    End Sub
#End Region

#Region "ПОКАЗАТЬ ВЫБРАННУЮ РАМКУ"
    ''' <summary>
    ''' Shows the frame stored in row NomerStroka. It activates that row's drawing by full path,
    ''' then its layout by name, then zooms a window between the two stored print corners (Z set to
    ''' 0). CAD is activated last so the zoomed view comes to the front.
    ''' </summary>
    Public Sub SubPokazatVibranuyRamku(NomerStroka As Integer)
        On Error Resume Next

        With FormPrint.Print1Tablica
            Dim Document As String = .Item(StolbecDrawingFullPut, NomerStroka).Value
            DocActivate(Document)

            Dim VkladkaName As String = .Item(StolbecNameVkladka, NomerStroka).Value
            LayoutActivateByName(VkladkaName)

            Dim TochkaNew1(2) As Double
            Dim TochkaNew2(2) As Double
            ' Each coordinate is parsed from the grid cell text with CDbl_Text.
            TochkaNew1(0) = torvolio.API.CDbl_Text(.Item(StolbecPrintPointX1, NomerStroka).Value)
            TochkaNew1(1) = torvolio.API.CDbl_Text(.Item(StolbecPrintPointY1, NomerStroka).Value)
            TochkaNew1(2) = 0
            TochkaNew2(0) = torvolio.API.CDbl_Text(.Item(StolbecPrintPointX2, NomerStroka).Value)
            TochkaNew2(1) = torvolio.API.CDbl_Text(.Item(StolbecPrintPointY2, NomerStroka).Value)
            TochkaNew2(2) = 0

            ModulAPICAD.ZoomWindow(TochkaNew1, TochkaNew2)
            ModulAPICAD.SubActivateCAD()
        End With
    End Sub
#End Region

#Region "ПЕЧАТАТЬ РАМКИ ТОЛЬКО НА СЛОЕ"
    ''' <summary>
    ''' Runs only while Check_VSloe is ticked. The combo list is rebuilt with the current text kept
    ''' as the first item, then every layer name of ThisDrawing is appended. If the current text is
    ''' itself a layer name, it appears twice.
    ''' </summary>
    Public Sub SubTolkoVSloe()
        On Error Resume Next
        With FormPrint

            If .Check_VSloe.Checked Then
                Dim t = .Combo_ImiaSloyRamka.Text
                .Combo_ImiaSloyRamka.Items.Clear()
                .Combo_ImiaSloyRamka.Items.Add(t)
                .Combo_ImiaSloyRamka.Text = t

                If ZapuskProgrammi Then
                    ' The layer list is only filled when ZapuskProgrammi is set and the CAD
                    ' connection check passes. Otherwise the combo keeps just the one preserved
                    ' entry.
                    If Not GetCADPodklusen(True) Then Exit Sub
                    For Each Sloy In ThisDrawing.Layers
                        .Combo_ImiaSloyRamka.Items.Add(Sloy.Name)
                    Next
                End If
            End If
        End With


    End Sub
#End Region

#Region "ПОЛУЧИТЬ СЛОЙ ИЗ ОБЪЕКТА"
    ''' <summary>
    ''' The user picks objects on screen, and only the layer of the first selected object is copied
    ''' into Combo_ImiaSloyRamka. The print form is then brought back to the front.
    ''' </summary>
    Public Sub SubViborSloiObject()
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub

        SubActivateCAD()

        Dim acSSet = GetSelectionSetsRandomNameAdd(True)
        acSSet.SelectOnScreen()

        If acSSet.Count = 0 Then
            torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NoObjectsToProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim m As String = acSSet(0).Layer
        FormPrint.Combo_ImiaSloyRamka.Text = m

        torvolio.API.SubActivationProgram(FormPrint)
    End Sub
#End Region

#Region "ПОЛУЧИТЬ ГРАБАРИТЫ ИЗ БЛОКА"
    ''' <summary>
    ''' For every block reference the user selects, draws a polyline on the active layout through
    ''' the four corners of the block's bounding box.
    ''' </summary>
    Public Sub GetBlockGabarit()
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub

        torvolio.TopMostMessageBox.Show(LangAllModul.Lang_SelectBlock, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

        ModulAPICAD.SubActivateCAD()

        Dim acSSet = GetSelectionSetsRandomNameAdd(True)
        Dim filterType(0) As Short
        Dim filterData(0) As Object
        ' Group code 0 is the entity-type filter, so only INSERT (block reference) objects can be
        ' selected.
        filterType(0) = 0
        filterData(0) = "INSERT"
        acSSet.SelectOnScreen(filterType, filterData)
        If acSSet.Count = 0 Then
            torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NoObjectsToProcess, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim n = LayoutGetActiveName()

        For Each Objden In acSSet
            If Objden Is Nothing Then Continue For

            Dim RazmerShtamp = GetBoundingBox(Objden)
            ' The corners are flattened as X1,Y1,X2,Y2,X3,Y3,X4,Y4. The same values are also
            ' passed as text joined with ";", so the values 0,0,10,0,10,5,0,5 become
            ' "0;0;10;0;10;5;0;5". The decimal form of each number follows the current culture's
            ' formatting.
            Dim TochkaLin(7) As Double
            TochkaLin(0) = RazmerShtamp.PointX1
            TochkaLin(1) = RazmerShtamp.PointY1
            TochkaLin(2) = RazmerShtamp.PointX2
            TochkaLin(3) = RazmerShtamp.PointY2
            TochkaLin(4) = RazmerShtamp.PointX3
            TochkaLin(5) = RazmerShtamp.PointY3
            TochkaLin(6) = RazmerShtamp.PointX4
            TochkaLin(7) = RazmerShtamp.PointY4
            Dim TekstTochki = String.Join(";", TochkaLin)

            AddPolylinePoNameVkladka(n, TochkaLin, TekstTochki, True, "0", "3", "ByLayer", 0.2)
        Next

    End Sub
#End Region

#Region "ПОЛУЧИТЬ ИМЯ БЛОКА ПО ОБЪЕКТУ"
    ''' <summary>
    ''' Appends the EffectiveName of each selected block reference to Text_NameBlock, separating
    ''' entries with commas. Empty names are skipped, but repeats are not removed.
    ''' </summary>
    Public Sub SubViborNameBlock()
        On Error Resume Next
        Dim NameBlock = ""
        If Not GetCADPodklusen(True) Then Exit Sub

        torvolio.TopMostMessageBox.Show(LangAllModul.Lang_SelectBlockGetName, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

        SubActivateCAD()

        Dim acSSet = GetSelectionSetsRandomNameAdd(True)
        Dim filterType(0) As Short
        Dim filterData(0) As Object
        filterType(0) = 0
        filterData(0) = "INSERT"
        acSSet.SelectOnScreen(filterType, filterData)
        If acSSet.Count = 0 Then
            torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NoObjectsToProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        For Each Objden In acSSet
            If Objden Is Nothing Then Continue For

            NameBlock = Objden.EffectiveName
            If NameBlock <> "" Then
                If FormPrint.Text_NameBlock.Text = "" Then
                    FormPrint.Text_NameBlock.Text = NameBlock
                Else
                    FormPrint.Text_NameBlock.Text = FormPrint.Text_NameBlock.Text & "," & NameBlock
                End If
            End If
        Next

        ' NameBlock holds only the name of the last object processed, so the message shows one
        ' name even when several blocks were added. It shows no name if that last one was empty.
        torvolio.TopMostMessageBox.Show(MessageLang.MSGSelectNameBlock & NameBlock, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "ПРОВЕРКА ОТМЕТКИ ПЕРЕД ПЕЧАТЬЮ НА СОХРАНЕНИЕ"
    ''' <summary>
    ''' Returns False, after an error message, when any row's save cell equals "0". When AppMarkaCAD
    ''' is 2 the check is bypassed and the result is always True. An empty table also gives True.
    ''' </summary>
    Public Function GetCheckSaveDoc() As Boolean
        On Error Resume Next
        Dim GalkaStolbecPechat = False
        For IRows As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            If FormPrint.Print1Tablica.Item(StolbecDrawingSave, IRows).Value = "0" Then
                GalkaStolbecPechat = True
                Exit For
            End If
        Next

        Select Case AppMarkaCAD
            Case 2
            Case Else
                If GalkaStolbecPechat Then
                    torvolio.TopMostMessageBox.Show(MessageLang.MSGErrorFileNotSave, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
        End Select
        Return True
    End Function
#End Region

#Region "ПРОВЕРКА ОТМЕТКИ ЧТО ЧТО ТО НАДО ОТПРАВЛЯТЬ НА ПЕЧАТЬ"
    ''' <summary>
    ''' True as soon as one row has its print cell set to True. An empty table or no ticked rows
    ''' gives False.
    ''' </summary>
    Public Function GetGalochkaPrint() As Boolean
        On Error Resume Next
        Dim GalkaStolbecPechat = False

        For IRows As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            If FormPrint.Print1Tablica.Item(StolbecPechatIliNet, IRows).Value = True Then
                GalkaStolbecPechat = True
                Exit For
            End If
        Next
        If GalkaStolbecPechat Then Return True

        ' The error message is shown only for manual runs, so an automatic print fails silently.
        If Not StartAutoPrint Then
            torvolio.TopMostMessageBox.Show(MessageLang.MSGNotOtmechenihFormatov & LangAllModul.Lang_Printing, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return False
    End Function
#End Region

#Region "ПОЛУЧИТЬ СЕРВЕР И ПРОВЕРИТЬ СПДС СОФТ"
    ''' <summary>
    ''' Has no error trap, so an exception from SPDSCSOFTGetServer reaches the caller. The result
    ''' depends only on whether McCOM2Server is set afterwards, and the check button turns green or
    ''' red to match.
    ''' </summary>
    Public Function GetSPDSCSOFT() As Boolean
        SPDSCSOFTGetServer()
        If McCOM2Server IsNot Nothing Then
            FormPrint.Button_ProvSPDS.BackColor = Color.Green
            FormPrint.ToolTip1.SetToolTip(FormPrint.Button_ProvSPDS, $"Ok")
            Return True
        Else
            FormPrint.Button_ProvSPDS.BackColor = Color.Red
            FormPrint.ToolTip1.SetToolTip(FormPrint.Button_ProvSPDS, $"Not Full SPDS")
            Return False
        End If
    End Function
#End Region

#Region "ОТКРЫТЬ ФАЙЛ ЕСЛИ ОН ЗАКРЫТ ДЛЯ ПЕЧАТИ"
    ''' <summary>
    ''' Opens every drawing referenced in the table that is not already open. Paths are collected
    ''' before the CAD connection is checked.
    ''' </summary>
    Public Sub GetOpenDocOpenSpisokFile()
        On Error Resume Next
        Dim VremenniiSpisokFails As New List(Of String)
        For Irows As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            Dim ImyaFailaDWG = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, Irows).Value)
            If ImyaFailaDWG <> "" Then
                VremenniiSpisokFails.Add(ImyaFailaDWG)
            End If
        Next
        ' Distinct uses the default case-sensitive string comparison, so the same path written in
        ' different letter case is kept twice. The open-document check then decides whether to
        ' open it.
        VremenniiSpisokFails = VremenniiSpisokFails.Distinct().ToList()

        If Not GetCADPodklusen(False) Then Exit Sub

        For IFails As Integer = 0 To VremenniiSpisokFails.Count - 1
            Dim ImyaFailaDWG = VremenniiSpisokFails(IFails)

            If Not DocChekOpenDocumentsByPath(ImyaFailaDWG) Then
                DocOpenByFullPath(ImyaFailaDWG)
            End If

        Next
    End Sub


#End Region

#Region "ПОЛУЧИТЬ РАЗМЕР ФОРМЫ"

    ''' <summary>
    ''' Restores the form size from the INI file only when the save-coordinates setting is on.
    ''' Otherwise the form keeps its designer size.
    ''' </summary>
    Public Sub GetFormSize()
        On Error Resume Next

        If Not ParamFormNastrProgramm.Settings.Check_SaveKoordinatiOknoPrint.Value Then Exit Sub
        Dim INIFail = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFormSizeIni)

        Dim XForm As Integer = 1250
        Dim YForm As Integer = 750
        Dim XFormMin As Integer = 1000
        Dim YFormMin As Integer = 600

        ' The stored value is the integer form of FormWindowState: 0 Normal, 1 Minimized, 2
        ' Maximized. If it is missing, the default "0" restores the normal state. If it cannot be
        ' parsed, CInt throws, the assignment is skipped, and the variable stays 0.
        Dim WindowState As Integer = CInt(torvolio.INI.IniGetString(INIFail, NameSectionFormSizeIni, "WindowState", "0"))
        With FormPrint
            Select Case WindowState
                Case FormWindowState.Normal
                    Dim XF As Integer = CInt(torvolio.INI.IniGetString(INIFail, NameSectionFormSizeIni, "XForm", XForm.ToString))
                    Dim YF As Integer = CInt(torvolio.INI.IniGetString(INIFail, NameSectionFormSizeIni, "YForm", YForm.ToString))
                    ' A stored size below the minimum is replaced by the default, not by the
                    ' minimum. A stored width of 900 gives 1250, and a failed parse leaves XF at
                    ' 0, which also becomes 1250.
                    If XF < XFormMin Then XF = XForm
                    If YF < YFormMin Then YF = YForm
                    .Width = XF
                    .Height = YF
                    .WindowState = FormWindowState.Normal

                ' A minimized window is never restored minimized. It reopens as Normal with the
                ' default 1250 x 750 size.
                Case FormWindowState.Minimized
                    .Width = XForm
                    .Height = YForm
                    .WindowState = FormWindowState.Normal

                ' The stored size is ignored here. Width and height are set to the defaults first
                ' so that leaving the maximized state gives 1250 x 750.
                Case FormWindowState.Maximized
                    .Width = XForm
                    .Height = YForm
                    .WindowState = FormWindowState.Maximized

                Case Else
                    .Width = XForm
                    .Height = YForm
                    .WindowState = FormWindowState.Normal
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Creates the INI file if it is absent, then writes the current width, height and WindowState
    ''' as an integer. A maximized or minimized form saves the size it has at that moment, which
    ''' GetFormSize ignores for those states.
    ''' </summary>
    Public Sub SaveFormSize()
        On Error Resume Next

        Dim INIFail = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFormSizeIni)
        If Not torvolio.Unicode.UnicodeNaitiFail(INIFail) Then torvolio.Unicode.UnicodeSozdatFile(INIFail)

        With FormPrint
            torvolio.INI.IniSetString(INIFail, NameSectionFormSizeIni, "XForm", .Width.ToString, True)
            torvolio.INI.IniSetString(INIFail, NameSectionFormSizeIni, "YForm", .Height.ToString, True)
            torvolio.INI.IniSetString(INIFail, NameSectionFormSizeIni, "WindowState", CInt(.WindowState).ToString, True)
        End With
    End Sub
#End Region


End Module
