' Wraps layer, text and text-style operations on the active drawing, reaching every CAD object
' late-bound through Object so one code path serves the hosts told apart by AppMarkaCAD. Layer
' lookups try the collection's default indexer and fall back to Item when that gives Nothing.
' Every routine runs under On Error Resume Next, so a failure is swallowed and the caller sees
' Nothing, False, an empty string or no change. The two delete routines first unlock the layer
' through LayerSetLock, then build a filtered selection set and delete each entity it returns.
Imports System.Runtime.InteropServices

Partial Module ModulAPICAD

    'Работа со слоями

    Public Sub LayerDeleteAllObjectModelByLayer(ByVal NameLayer As String)
        On Error Resume Next
        LayerSetLock(NameLayer, False)
        ' Clears any set left under this fixed name, because SelectionSets.Add raises an error
        ' when the name is already in use.
        SelectionSetsDeleteByName("NaborLayerDeleteAllObjectModelByLayer")
        Dim vSel = ThisDrawing.SelectionSets.add("NaborLayerDeleteAllObjectModelByLayer")
        Dim acFilterType(0 To 1) As Short
        Dim acFilterData(0 To 1) As Object
        ' DXF group-code filter: 67 = 0 keeps only model-space entities and 8 matches the layer
        ' name, so both conditions must hold for an entity to be picked.
        acFilterType(0) = 67 : acFilterData(0) = 0
        acFilterType(1) = 8 : acFilterData(1) = NameLayer

        ' Mode 5 is the select-all mode of the AutoCAD ActiveX API; hosts with AppMarkaCAD 7 or 8
        ' get 11 so the same filter applies there.
        Dim flm As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then flm = 11 'Fltr Mode Pickfirst and DontEnterBlockInsRefs
        vSel.Select(flm, , , acFilterType, acFilterData)
        ' On an empty result the set is left in the drawing under its name; the next call removes
        ' it at the start.
        If vSel.Count = 0 Then Exit Sub
        Dim acEnt As Object
        ' A Delete that fails is skipped by Resume Next and the loop goes on with the remaining
        ' entities.
        For Each acEnt In vSel
            acEnt.Delete()
        Next
    End Sub 'Удалеяет все объекты модели на заданном слое

    Public Sub LayerVkladkaDeleteAllObject(ByVal LayoutName As String, ByVal NameLayer As String)
        On Error Resume Next
        ' Unlike the model-space version, this stops when the layer is not found, because
        ' LayerSetLock returns Nothing in that case.
        If LayerSetLock(NameLayer, False) Is Nothing Then Exit Sub
        ' Uses a set from GetSelectionSetsRandomNameAdd instead of a fixed name, so no earlier set
        ' has to be cleared.
        Dim vSel = GetSelectionSetsRandomNameAdd(True)
        Dim acFilterType(0 To 1) As Short
        Dim acFilterData(0 To 1) As Object
        acFilterType(0) = 8 : acFilterData(0) = NameLayer
        ' Group code 410 matches the layout (tab) name and there is no 67 filter, so only the
        ' layout decides the space; the model tab is itself a layout named Model.
        acFilterType(1) = 410 : acFilterData(1) = LayoutName

        Dim flm As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then flm = 11 'Fltr Mode Pickfirst and DontEnterBlockInsRefs
        vSel.Select(flm, , , acFilterType, acFilterData)
        If vSel.Count = 0 Then Exit Sub
        Dim acEnt As Object
        For Each acEnt In vSel
            acEnt.Delete()
        Next
    End Sub 'Удаляет все объекты на заданном слое на заданной вкладке

    Public Function LayerGetLock(ByVal LayerName As String) As Boolean 'Проверяет Лок слоя
        ' False is also the answer for an empty name, an unknown layer or any COM error.
        On Error Resume Next : LayerGetLock = False
        If LayerName = "" Then Exit Function
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName) 'Для AutoCAD
        If acLyr Is Nothing Then Exit Function
        Return acLyr.Lock
    End Function

    ''' <summary>
    ''' Returns the layer object, or Nothing for an empty or unknown name; callers such as
    ''' LayerVkladkaDeleteAllObject treat Nothing as not found.
    ''' </summary>
    Public Function LayerSetLock(ByVal LayerName As String, ByVal LockLayer As Boolean)
        On Error Resume Next
        If LayerName = "" Then Return Nothing
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        ' Fallback lookup through Item for hosts where the default indexer gives Nothing.
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName) 'Для AutoCAD
        If acLyr Is Nothing Then Return Nothing
        acLyr.Lock = LockLayer
        Return acLyr
    End Function 'Устанавливает Лок слоя

    Public Sub LayerSetLockAll()
        On Error Resume Next
        Dim acLyr As Object
        For Each acLyr In ThisDrawing.Layers
            acLyr.Lock = True
        Next
    End Sub 'Устанавливает Лок всех слоев

    Public Sub LayerSetUnLockAll()
        On Error Resume Next
        Dim acLyr As Object
        For Each acLyr In ThisDrawing.Layers
            acLyr.Lock = False
        Next
    End Sub 'Устанавливает UnLock всех слоев

    Public Function LayerGetFreeze(ByVal LayerName As String) As Boolean 'Проверяет заморожен ли слой
        On Error Resume Next : LayerGetFreeze = False
        If LayerName = "" Then Exit Function
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName) 'Для AutoCAD
        If acLyr Is Nothing Then Exit Function
        Return acLyr.Freeze
    End Function

    Public Function LayerSetFreeze(ByVal LayerName As String, ByVal FreezeLayer As Boolean)
        On Error Resume Next
        If LayerName = "" Then Return Nothing
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName) 'Для AutoCAD
        If acLyr Is Nothing Then Return Nothing
        ' The active layer is never frozen, since the CAD refuses to freeze the current layer; for
        ' it the call only returns the layer object.
        If ThisDrawing.ActiveLayer.Name = LayerName Then
        Else
            acLyr.Freeze = FreezeLayer
        End If
        Return acLyr
    End Function 'Устанавливает заморозку слоев, кроме текущего

    Public Sub LayerSetFreezeAll() 'Замораживает все кроме текущего слоя
        On Error Resume Next
        ' Read once before the loop; each other layer is compared by exact name and frozen.
        Dim ActivLayer As String = ThisDrawing.ActiveLayer.Name
        Dim acLyr As Object
        For Each acLyr In ThisDrawing.Layers
            If ActivLayer = acLyr.Name Then Continue For
            acLyr.Freeze = True
        Next
    End Sub

    Public Sub LayerSetUnFreezeAll()
        On Error Resume Next
        Dim acLyr As Object
        For Each acLyr In ThisDrawing.Layers
            acLyr.Freeze = False
        Next
    End Sub

    Public Function LayerGetLayerOn(ByVal LayerName As String) As Boolean 'Проверяет слой ON /OFF
        On Error Resume Next : LayerGetLayerOn = False
        If LayerName = "" Then Exit Function
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName) 'Для AutoCAD
        If acLyr Is Nothing Then Exit Function
        Return acLyr.LayerOn
    End Function

    Public Function LayerSetLayerOn(ByVal LayerName As String, ByVal LayerOnLayer As Boolean)
        On Error Resume Next
        If LayerName = "" Then Return Nothing
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName) 'Для AutoCAD
        If acLyr Is Nothing Then Return Nothing
        acLyr.LayerOn = LayerOnLayer
        Return acLyr
    End Function 'Устанавливает off/on слоя

    Public Sub LayerSetColor(ByVal LayerName As String, ByVal NameColor As String)
        On Error Resume Next
        ' An empty layer name or the color string "0" leaves the layer unchanged; any other string
        ' is converted late-bound to the Color property, e.g. "1" sets ACI 1.
        If LayerName = "" Or NameColor = "0" Then Exit Sub
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName)
        If acLyr Is Nothing Then Exit Sub
        acLyr.Color = NameColor
        ' Lets the form pump pending messages so the change is redrawn before control returns.
        Application.DoEvents()
    End Sub 'Устанавливает цвет слоя По имени автокад ACI !!!

    Public Sub LayerSetLinetype(ByVal LayerName As String, ByVal Linetype As String)
        On Error Resume Next
        If LayerName = "" Then Exit Sub
        Dim acLyr As Object = ThisDrawing.Layers(LayerName)
        If acLyr Is Nothing Then acLyr = ThisDrawing.Layers.Item(LayerName)
        If acLyr Is Nothing Then Exit Sub
        acLyr.Linetype = Linetype 'Если типа линии нет то команда её загрузит и присвоит
        Application.DoEvents()
    End Sub 'Устанавливает неомер линии по имени

    ''' <summary>
    ''' Keeps only layers that are on and thawed; each name is prefixed by a comma, e.g. visible
    ''' layers 0 and A give ",0,A", and no such layers gives "".
    ''' </summary>
    Public Function LayerGetSpisokDostupnihSloev() As String 'Список незамороженных слоев
        On Error Resume Next
        Dim Slov As String = ""
        Dim acLyr As Object
        For Each acLyr In ThisDrawing.Layers
            If acLyr.LayerOn = True Then
                If acLyr.Freeze = False Then
                    Slov = Slov & "," & acLyr.Name
                End If
            End If
        Next
        Return Slov
    End Function

    ''' <summary>
    ''' The default name is added first, then every layer in collection order, so it can appear
    ''' twice if it is also a layer name.
    ''' </summary>
    Public Sub LayerGetNameToCombo(ByVal Combo As ComboBox, ByVal DefoltName As String)
        On Error Resume Next
        Combo.Items.Clear()
        If DefoltName <> "" Then Combo.Items.Add(DefoltName)
        Dim x, cont1 As Object
        Dim rt As String
        ' Index loop over Item(0) to Count-1; an empty collection adds nothing.
        For cont1 = 0 To ThisDrawing.Layers.Count - 1
            x = ThisDrawing.Layers.Item(cont1)
            rt = x.Name
            Combo.Items.Add(rt)
        Next
    End Sub 'Получение Имен слоев в листбокс

    Public Sub TextIzmenitByHWND(ByVal ObjectHWND As String, ByVal NoviiText As String)
        On Error Resume Next
        Dim obj = GetObjectHWNDToObject(ObjectHWND)
        If obj Is Nothing Then Exit Sub
        ' Attribute definitions keep their editable text in TagString, other text entities in
        ' TextString, so the object name decides which property receives the new text.
        If obj.ObjectName = "AcDbAttributeDefinition" Then obj.TagString = NoviiText Else obj.TextString = NoviiText
    End Sub

    Public Sub PoNomeruIDTextIzmenit(ByVal IDobject As String, ByVal NoviiText As String)
        On Error Resume Next
        Dim obj = GetObjectIdToObject(IDobject)
        If obj Is Nothing Then Exit Sub
        ' Same choice as TextIzmenitByHWND, with the object found by ID instead of handle.
        If obj.ObjectName = "AcDbAttributeDefinition" Then obj.TagString = NoviiText Else obj.TextString = NoviiText
    End Sub

    Public Sub TextObjDeleteByHWND(ByVal ObjectHWND As String)
        On Error Resume Next
        Dim obj = GetObjectHWNDToObject(ObjectHWND)
        If obj Is Nothing Then Exit Sub
        ' Erase removes the object from the drawing; nothing happens when the handle resolves to
        ' Nothing.
        obj.Erase()
    End Sub

    Public Sub PoNomeruIDTextDelete(ByVal IDobject As String)
        On Error Resume Next
        Dim obj = GetObjectIdToObject(IDobject)
        If obj Is Nothing Then Exit Sub
        obj.Erase()
    End Sub

    Public Function FontGetActiveFontTextStyle() As String
        On Error Resume Next
        ' Returns the font file of the active text style, or an empty string when the read fails.
        Dim MyFontName As String = ThisDrawing.ActiveTextStyle.FontFile
        Return MyFontName
    End Function

    Public Sub GetTextFontToCombo(ByVal Combo As ComboBox) 'Подгрузка всех шрифтов из SHX и из TTF
        On Error Resume Next
        Combo.Items.Clear()
        ' Installed TrueType family names get ".ttf" appended as display entries; they are names,
        ' not real file paths.
        For Each MyFont As FontFamily In FontFamily.Families
            Combo.Items.Add(MyFont.Name & ".ttf")
        Next MyFont
        'Подгрузка всех шрифтов из SHX
        Dim app = ThisDrawing.Application.preferences.Files
        ' SupportPath is a semicolon-separated folder list; each folder is searched recursively
        ' for .shx files, and only file names are shown, so the same font from two folders appears
        ' twice.
        Dim spath() As String = app.SupportPath.Split(";"c)
        For Each Path As String In spath
            Dim files As String() = System.IO.Directory.GetFiles(Path, "*.shx", IO.SearchOption.AllDirectories)
            For i = 0 To files.Length - 1
                Dim FName As String = IO.Path.GetFileName(files(i))
                Combo.Items.Add(FName)
            Next
        Next
    End Sub

    Public Function TextStylesEstByName(ByVal NameTextStyle As String) As Boolean
        On Error Resume Next
        Dim acTxtStl As Object
        For Each acTxtStl In ThisDrawing.TextStyles
            ' Linear scan with an exact string comparison; the first match returns True, and any
            ' error leaves the result False.
            If acTxtStl.name = NameTextStyle Then Return True
        Next acTxtStl
        Return False
    End Function

    Public Function TextStylesGetActiveTextStyleName() As String
        On Error Resume Next
        ' An error leaves Act empty, so callers get "" rather than an exception.
        Dim Act As String = ThisDrawing.ActiveTextStyle.name
        Return Act
    End Function

End Module
