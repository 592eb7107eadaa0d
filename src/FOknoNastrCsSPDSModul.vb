''' <summary>
''' Fills the shared search parameters with stamp and custom-attribute settings from the SPDS stamp
''' settings form, and tells the user whether SPDS GraphiCS or its Enabler is reachable in the
''' connected CAD. SubPoluchitSPDSAtributi copies values one way into ParamPoiskSPDS, so it must run
''' after the form settings are loaded and before code that reads those parameters. SubProveritSPDS
''' needs a CAD connection first. It then tries the SPDS server object and falls back to a
''' drawing-wide selection filter when that object is absent. Both methods run under On Error Resume
''' Next, so failed steps are skipped silently.
''' </summary>
Friend Module FOknoNastrCsSPDSModul
#Region "ФОРМА НАСТРОЕК СИСТЕМА СОЗДАНИЯ ПРОЕКТОВ СПДС GraphiCS"

    ''' <summary>
    ''' Copies each form value straight into the matching ParamPoiskSPDS field. A field whose read
    ''' fails keeps its earlier value, because errors are skipped rather than raised.
    ''' </summary>
    Public Sub SubPoluchitSPDSAtributi()
        On Error Resume Next

        Dim X As ParFormNastrShtampSPDS
        ' Settings is read once into X, so every later line reads from the same object.
        X = ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings

        'ПОЛУЧАЕМ ПАРАМЕТРЫ ОБЪЕКТОВ ШТАМПА
        ParamPoiskSPDS.Shifr1 = X.Text_Shifr1.Value
        ParamPoiskSPDS.Shifr2 = X.Text_Shifr2.Value
        ParamPoiskSPDS.Shifr3 = X.Text_Shifr3.Value
        ParamPoiskSPDS.NomerLista1 = X.Text_NomerLista1.Value
        ParamPoiskSPDS.NomerLista2 = X.Text_NomerLista2.Value
        ParamPoiskSPDS.NomerLista3 = X.Text_NomerLista3.Value
        ParamPoiskSPDS.VsegoListov1 = X.Text_VsegoListov1.Value
        ParamPoiskSPDS.VsegoListov2 = X.Text_VsegoListov2.Value
        ParamPoiskSPDS.VsegoListov3 = X.Text_VsegoListov3.Value
        ParamPoiskSPDS.Naimenovanie1 = X.Text_Naimenovanie1.Value
        ParamPoiskSPDS.Naimenovanie2 = X.Text_Naimenovanie2.Value
        ParamPoiskSPDS.Naimenovanie3 = X.Text_Naimenovanie3.Value
        ParamPoiskSPDS.NomerStranici1 = X.Text_NomerStranici1.Value
        ParamPoiskSPDS.NomerStranici2 = X.Text_NomerStranici2.Value
        ParamPoiskSPDS.NomerStranici3 = X.Text_NomerStranici3.Value
        ParamPoiskSPDS.OtstupSnizu1 = X.Text_OtstupSnizu1.Value
        ParamPoiskSPDS.OtstupSnizu2 = X.Text_OtstupSnizu2.Value
        ParamPoiskSPDS.OtstupSnizu3 = X.Text_OtstupSnizu3.Value
        ParamPoiskSPDS.Revizia1 = X.Text_Revizia1.Value
        ParamPoiskSPDS.Revizia2 = X.Text_Revizia2.Value
        ParamPoiskSPDS.Revizia3 = X.Text_Revizia3.Value

        'ПОЛУЧАЕМ ПАРАМЕТРЫ КАСТОМНЫХ АТРИБУТОВ
        ParamPoiskSPDS.CheckAtribut1 = X.Check_Atribut1.Value
        ParamPoiskSPDS.CheckAtribut2 = X.Check_Atribut2.Value
        ParamPoiskSPDS.CheckAtribut3 = X.Check_Atribut3.Value
        ParamPoiskSPDS.CheckAtribut4 = X.Check_Atribut4.Value
        ParamPoiskSPDS.CheckAtribut5 = X.Check_Atribut5.Value
        ParamPoiskSPDS.CheckAtribut6 = X.Check_Atribut6.Value
        ParamPoiskSPDS.CheckAtribut7 = X.Check_Atribut7.Value
        ParamPoiskSPDS.CheckAtribut8 = X.Check_Atribut8.Value
        ParamPoiskSPDS.CheckAtribut9 = X.Check_Atribut9.Value
        ParamPoiskSPDS.CheckAtribut10 = X.Check_Atribut10.Value
        ' Attribute names are offset by one: Text_ImiaAtribut0 feeds Atribut1 and
        ' Text_ImiaAtribut9 feeds Atribut10, while the check boxes above match by the same number.
        ParamPoiskSPDS.Atribut1 = X.Text_ImiaAtribut0.Value
        ParamPoiskSPDS.Atribut2 = X.Text_ImiaAtribut1.Value
        ParamPoiskSPDS.Atribut3 = X.Text_ImiaAtribut2.Value
        ParamPoiskSPDS.Atribut4 = X.Text_ImiaAtribut3.Value
        ParamPoiskSPDS.Atribut5 = X.Text_ImiaAtribut4.Value
        ParamPoiskSPDS.Atribut6 = X.Text_ImiaAtribut5.Value
        ParamPoiskSPDS.Atribut7 = X.Text_ImiaAtribut6.Value
        ParamPoiskSPDS.Atribut8 = X.Text_ImiaAtribut7.Value
        ParamPoiskSPDS.Atribut9 = X.Text_ImiaAtribut8.Value
        ParamPoiskSPDS.Atribut10 = X.Text_ImiaAtribut9.Value

        X = Nothing

    End Sub

    ''' <summary>
    ''' Builds the status text piece by piece, and each branch shows its own topmost message box and
    ''' then leaves.
    ''' </summary>
    Public Sub SubProveritSPDS()
        On Error Resume Next

        Dim sss As String = ""

        ' Without a CAD connection the method returns without a message of its own.
        If (GetCADPodklusen(True) = False) Then
            Exit Sub
        End If

        ' SPDSCSOFTGetServer is expected to set McCOM2Server. When it stays Nothing, the full SPDS
        ' server is treated as absent and only the Enabler is probed through the drawing.
        SPDSCSOFTGetServer()
        If McCOM2Server Is Nothing Then
            ' The filter is two parallel arrays, group codes in aObjectName and values in
            ' vObjectName, which must keep the same length and order.
            Dim mSetup As Object = GetSelectionSetsRandomNameAdd(True)
            Dim iMode As Integer = 5
            Dim aObjectName(0) As Short
            Dim vObjectName(0) As Object
            ' Code -4 carries the grouping operators, so the pairs form <OR, optional type 0,
            ' <AND, 301 = name list, AND>, OR>.
            aObjectName(0) = -4
            vObjectName(0) = "<OR"

            ' The type-0 pair is added for every CAD brand except AppMarkaCAD 5.
            If Not AppMarkaCAD = 5 Then
                ReDim Preserve aObjectName(aObjectName.Length - 1 + 1)
                ReDim Preserve vObjectName(vObjectName.Length - 1 + 1)
                aObjectName(aObjectName.Length - 1) = 0
                vObjectName(vObjectName.Length - 1) = 0
            End If

            ' Each ReDim Preserve grows both arrays by one slot and fills the new last index: from
            ' length 2 the upper bound becomes 2, giving length 3 with index 2 written.
            ReDim Preserve aObjectName(aObjectName.Length - 1 + 1)
            ReDim Preserve vObjectName(vObjectName.Length - 1 + 1)
            aObjectName(aObjectName.Length - 1) = -4
            vObjectName(vObjectName.Length - 1) = "<AND"

            ReDim Preserve aObjectName(aObjectName.Length - 1 + 1)
            ReDim Preserve vObjectName(vObjectName.Length - 1 + 1)
            aObjectName(aObjectName.Length - 1) = 301
            ' Group 301 is matched against this comma-separated list of names. Finding any such
            ' object is taken as proof that the Enabler is loaded.
            vObjectName(vObjectName.Length - 1) = "Sheet,DrawingName,DrawingName1,DrawingName2,DrawingName3,Drawing type,Drawing type1,Drawing type2,Drawing type3"

            ReDim Preserve aObjectName(aObjectName.Length - 1 + 1)
            ReDim Preserve vObjectName(vObjectName.Length - 1 + 1)
            aObjectName(aObjectName.Length - 1) = -4
            vObjectName(vObjectName.Length - 1) = "AND>"

            ReDim Preserve aObjectName(aObjectName.Length - 1 + 1)
            ReDim Preserve vObjectName(vObjectName.Length - 1 + 1)
            aObjectName(aObjectName.Length - 1) = -4
            vObjectName(vObjectName.Length - 1) = "OR>"

            ' Mode 5 with both point arguments set to Type.Missing selects from the whole drawing
            ' rather than from a window.
            mSetup.Select(iMode, Type.Missing, Type.Missing, aObjectName, vObjectName)

            ' An empty result reports both components missing, and any hit reports only the
            ' Enabler as connected.
            If mSetup.Count = 0 Then
                sss = sss & "СПДС GraphiCS - НЕ ПОДКЛЮЧЕН." & System.Environment.NewLine & System.Environment.NewLine
                sss = sss & System.Environment.NewLine & System.Environment.NewLine
                sss = sss & "СПДС GraphiCS Enabler - НЕ ПОДКЛЮЧЕН." & System.Environment.NewLine & System.Environment.NewLine
                Call torvolio.TopMostMessageBox.Show(sss, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                sss = sss & "СПДС GraphiCS - НЕ ПОДКЛЮЧЕН." & System.Environment.NewLine & System.Environment.NewLine
                sss = sss & System.Environment.NewLine & System.Environment.NewLine
                sss = sss & "СПДС GraphiCS Enabler - ПОДКЛЮЧЕН." & System.Environment.NewLine & System.Environment.NewLine
                Call torvolio.TopMostMessageBox.Show(sss, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Exit Sub
        End If

        '===========================================================
        Dim SPDSCSList As Object = SPDSCSOFTGetQuery("SymFrame")

        ' SymFrame objects are the formats. With none found, the server is reported connected but
        ' there is nothing to check.
        If SPDSCSList.Count = 0 Then
            sss = sss & "СПДС GraphiCS - ПОДКЛЮЧЕН." & System.Environment.NewLine & System.Environment.NewLine
            sss = sss & System.Environment.NewLine & System.Environment.NewLine
            sss = sss & "Нет форматов для проверки." & System.Environment.NewLine & System.Environment.NewLine
            Call torvolio.TopMostMessageBox.Show(sss, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '===========================================================

        sss = sss & "СПДС GraphiCS - ПОДКЛЮЧЕН." & System.Environment.NewLine & System.Environment.NewLine
        sss = sss & System.Environment.NewLine & System.Environment.NewLine

        ' Only the first format, Item(1), is described. Its name is read by property position 2,
        ' while the scale below is read by property name.
        Dim APaspername As String = SPDSCSList.Item(1).Properties.Item(2).Value
        sss = sss & APaspername & System.Environment.NewLine & System.Environment.NewLine

        Dim APdsLength As String = SPDSCSList.Item(1).Properties("Scale").Value
        sss = sss & "Масштаб - " & APdsLength & System.Environment.NewLine & System.Environment.NewLine

        Call torvolio.TopMostMessageBox.Show(sss, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region
End Module
