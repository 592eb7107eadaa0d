''' <summary>
''' Lets the user tag block references with REVERSFORMAT extended data, clear that tag, or highlight
''' every tagged object in the drawing. Add and Remove share one path: check the CAD connection,
''' bring the CAD forward, let the user pick INSERT objects on screen, then write extended data to
''' each pick. View finds tagged objects by filtering on the application name alone, so it sees
''' whatever Add wrote. Errors are skipped silently throughout.
''' </summary>
Friend Module FOknoNastrREVERSFORMATModul
#Region "ФОРМА НАСТРОЕК НАСТРОЙКИ ОБРАБОТКИ БЛОКОВ КАК ФОРМАТЫ"
    Public Sub SubAddREVERSStringFormat()
        On Error Resume Next

        If (GetCADPodklusen(True) = False) Then
            Exit Sub
        End If

        SubActivateCAD()

        Dim mSetup As Object = GetSelectionSetsRandomNameAdd(True)
        Dim aObjectName(0) As Short
        Dim vObjectName(0) As Object

        ' Group 0 = INSERT limits the on-screen pick to block references.
        aObjectName(0) = 0
        vObjectName(0) = "INSERT"

        mSetup.SelectOnScreen(aObjectName, vObjectName)

        If mSetup.Count = 0 Then
            Call torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NoObjectsToProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The reported count is the selection size taken before the loop, not the number of
        ' successful writes, because a failing SetXData is skipped.
        Dim i As Integer = mSetup.Count

        Dim xtype(1) As Short
        Dim xdata(1) As Object

        For Each Ent As Object In mSetup
            If Ent Is Nothing Then Continue For

            ' Application name 1001 is followed by one 1000 string with the same text, and View
            ' later filters on that name.
            xtype(0) = 1001
            xdata(0) = "REVERSFORMAT"

            xtype(1) = 1000
            xdata(1) = "REVERSFORMAT"

            Ent.SetXData(xtype, xdata)

        Next

        Call torvolio.TopMostMessageBox.Show("Ok. Count Object = " & i, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Public Sub SubRemoveREVERSStringFormat()
        On Error Resume Next

        If (GetCADPodklusen(True) = False) Then
            Exit Sub
        End If

        SubActivateCAD()

        Dim mSetup As Object = GetSelectionSetsRandomNameAdd(True)
        Dim aObjectName(0) As Short
        Dim vObjectName(0) As Object

        aObjectName(0) = 0
        vObjectName(0) = "INSERT"

        mSetup.SelectOnScreen(aObjectName, vObjectName)

        If mSetup.Count = 0 Then
            Call torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NoObjectsToProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim i As Integer = mSetup.Count

        Dim xtype(0) As Short
        Dim xdata(0) As Object

        For Each Ent As Object In mSetup
            If Ent Is Nothing Then Continue For

            ' Passing only the 1001 application name with no data items clears that application's
            ' extended data from the entity.
            xtype(0) = 1001
            xdata(0) = "REVERSFORMAT"

            Ent.SetXData(xtype, xdata)

        Next

        Call torvolio.TopMostMessageBox.Show("Ok. Delete - Count Object = " & i, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Public Sub SubViewREVERSStringFormat()
        On Error Resume Next
        If (GetCADPodklusen(True) = False) Then
            Exit Sub
        End If

        SubActivateCAD()

        Dim mSetup As Object = GetSelectionSetsRandomNameAdd(True)
        Dim aObjectName(0) As Short
        Dim vObjectName(0) As Object

        ' Filtering on group 1001 alone matches any object that carries REVERSFORMAT extended
        ' data, whatever values follow it.
        aObjectName(0) = 1001
        vObjectName(0) = "REVERSFORMAT"

        Dim iMode As Object = ParamMode.Mode5All

        ' AppMarkaCAD 7 and 8 use Mode11All instead of Mode5All for the whole-drawing selection.
        If (AppMarkaCAD = 8) Or (AppMarkaCAD = 7) Then
            iMode = ParamMode.Mode11All
        End If

        mSetup.Select(iMode, Type.Missing, Type.Missing, aObjectName, vObjectName)

        If mSetup.Count = 0 Then
            Call torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NoObjectsToProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim i As Integer = mSetup.Count

        For Each Ent As Object In mSetup
            If Ent Is Nothing Then Continue For

            ' Highlighting only marks objects on screen and leaves the drawing data unchanged.
            Ent.HighLight(True)

        Next
        Call torvolio.TopMostMessageBox.Show("Ok. Count Object = " & i, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region
End Module
