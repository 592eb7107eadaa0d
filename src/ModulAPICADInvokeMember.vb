' Wraps a late-bound CAD automation object model through reflection. Each helper calls
' Type.InvokeMember on the object it is given, passing a member name, a binding kind (get, set or
' invoke) and a positional argument array, and hands back the raw result. Callers walk the model
' from the application object to Documents or ActiveDocument, then to ModelSpace, Blocks, Layouts,
' Plot, Preferences or Utility, and then to single items through Count and Item. Each helper needs
' its parent object from an earlier helper. No state is kept between calls, and exceptions from
' the target reach the caller, except in Blocks.
Imports System.Reflection

' Own namespace: its SendCommand, Zoom*, GetPoint, Item, Count, Name stay out of unqualified lookup,
' where ModulAPICAD's versions apply. Qualified calls (ModulAPICADInvokeMember.X) still reach it.
Namespace ModulAPICADInvokeMember

Module ModulAPICADInvokeMember

#Region "Application"
    ''' <summary>
    ''' Setting a property through InvokeMember takes the new value as the only element of the
    ''' argument array, so a one-element array holding True is passed.
    ''' </summary>
    Public Sub AcadAppVisible(ByRef AcadApp As Object) ' Показать программу
        Dim b(0) As Object
        b(0) = True
        AcadApp.GetType.InvokeMember("Visible", BindingFlags.SetProperty, Nothing, AcadApp, b)
    End Sub
    ''' <summary>
    ''' Always writes the same fixed value, whatever the window is doing now. It equals
    ''' AppWindowState.NormWindowState from the types module, but that enum is not used here.
    ''' </summary>
    Public Sub AcadAppWindowState(ByRef AcadApp As Object) ' Свойство Окна
        Dim b1(0) As Object
        b1(0) = 1 'acNorm
        AcadApp.GetType.InvokeMember("WindowState", BindingFlags.SetProperty, Nothing, AcadApp, b1)
    End Sub
    Public Sub AcadAppQuit(ByRef AcadApp As Object) ' Закрыть программу
        AcadApp.GetType.InvokeMember("Quit", BindingFlags.InvokeMethod, Nothing, AcadApp, Nothing)
    End Sub

#End Region

#Region "Document"

    ''' <summary>
    ''' The collection returned here is the object to pass to AcDocOpen, AcDocAdd, Count and Item.
    ''' </summary>
    Public Function AcDocs(ByRef AcadApp As Object) As Object 'Объект - Коллекция Документы
        Dim Acdoc As Object
        Acdoc = AcadApp.GetType.InvokeMember("Documents", BindingFlags.GetProperty, Nothing, AcadApp, Nothing)

        AcDocs = Acdoc
    End Function

    Public Function AcDocPath(ByRef AcDoc As Object) As String 'Путь к файлу чертежа
        Dim Value As String
        ' The property value is turned into text with ToString, so a Nothing result raises a
        ' NullReferenceException instead of returning an empty path.
        Value = AcDoc.GetType.InvokeMember("Path", BindingFlags.GetProperty, Nothing, AcDoc, Nothing).ToString

        AcDocPath = Value
    End Function

    ''' <summary>
    ''' Open is invoked on whatever object is passed, so the caller passes the Documents collection
    ''' from AcDocs. The object Open returns, the opened drawing, is handed back unchanged.
    ''' </summary>
    Public Function AcDocOpen(ByRef AcDoc As Object, _
                              ByVal FileName As String) As Object 'Открыть файл
        Dim b2(1) As Object
        Dim Documents As Object
        b2(0) = FileName
        ' The second positional argument is always False, so this helper cannot open a drawing
        ' read-only.
        b2(1) = False    'ReadOnly
        Documents = AcDoc.GetType.InvokeMember("Open", BindingFlags.InvokeMethod, Nothing, AcDoc, b2)
        AcDocOpen = Documents
    End Function

    Public Sub AcDocClose(ByRef AcDoc As Object, _
                          ByVal FileName As String, _
                          ByVal Save As Boolean) 'Закрыть документ
        ' Arguments are positional: the Boolean save flag comes first and the file name second.
        ' Swapping them would put the flag in the name slot.
        Dim b2(1) As Object
        b2(0) = Save
        b2(1) = FileName
        AcDoc.GetType.InvokeMember("Close", _
                                            BindingFlags.InvokeMethod, Nothing, _
                                            AcDoc, b2)
    End Sub

    Public Sub AcDocSave(ByRef AcDoc As Object) 'Сохранить файл
        AcDoc.GetType.InvokeMember("Save", BindingFlags.InvokeMethod, Nothing, _
                                           AcDoc, Nothing)
    End Sub

    Public Function AcDocActiveDocument(ByRef AcApp As Object) As Object 'Активный Документ
        Dim AcDoc As Object
        AcDoc = AcApp.GetType.InvokeMember("ActiveDocument", _
                                            BindingFlags.GetProperty, Nothing, _
                                            AcApp, Nothing)

        AcDocActiveDocument = AcDoc
    End Function

    Public Function AcDocModelSpace(ByRef AcDoc As Object) As Object 'Модель документа/Пространство листа "Model"
        Dim AcMS As Object
        AcMS = AcDoc.GetType.InvokeMember("ModelSpace", _
                                          BindingFlags.GetProperty, Nothing, _
                                          AcDoc, Nothing)
        AcDocModelSpace = AcMS
    End Function

    Public Function AcDocAcadUtility(ByRef AcDoc As Object) As Object
        ' The Utility object returned here is the input for AcDocGetEntity and GetPoint.
        Return AcDoc.GetType.InvokeMember("Utility", BindingFlags.GetProperty Or BindingFlags.Public, _
                                       Nothing, _
                                       AcDoc, Nothing)
    End Function

    ''' <summary>
    ''' GetEntity returns its results through by-reference arguments. The reflection call writes
    ''' those values back into the parameters array, so the picked entity is read from parameters(0)
    ''' after the call and not from the return value. Only the entity is returned to the caller.
    ''' </summary>
    Public Function AcDocGetEntity(ByRef AcUtil As Object) As Object
        Dim ents As Object
        Dim p As Object

        Dim parameters(2) As Object
        parameters(0) = New Object
        parameters(1) = New Object
        ' The prompt begins with a line feed, so it starts on a fresh command-line row.
        parameters(2) = "" + vbLf + "! Select Table !"

        ' The ParameterModifier has one entry per argument, three in all, and marks which
        ' positions the binder treats as by-reference. InvokeMember expects it wrapped in a
        ' one-element array.
        Dim modifiers As New ParameterModifier(3)
        modifiers(0) = True
        modifiers(1) = True
        modifiers(1) = False
        Dim modifiersArray() As ParameterModifier = {modifiers}
        AcUtil.GetType.InvokeMember("GetEntity", _
                                         BindingFlags.InvokeMethod, _
                                         Nothing, _
                                         AcUtil, parameters, modifiersArray, Nothing, Nothing)

        ents = parameters(0)

        p = parameters(1)

        AcDocGetEntity = ents

    End Function

    ''' <summary>
    ''' Works on any entity that exposes Layer. The name is passed through unchanged, so the layer
    ''' must already exist for the target to accept it.
    ''' </summary>
    Public Sub LayerSet(ByRef Obj As Object, _
                        ByVal NameLayer As String) 'Слой
        Dim b(0) As Object
        b(0) = NameLayer
        Obj.GetType.InvokeMember("Layer", BindingFlags.SetProperty, Nothing, Obj, b)
    End Sub
    ''' <summary>
    ''' IgnoreCase lets the property name match however the target's type spells it. The numeric id
    ''' comes back as text through ToString.
    ''' </summary>
    Public Function ObjectID(ByRef Obj As Object) As String 'ID объекта в чертеже
        Dim Ob As String
        Ob = Obj.GetType.InvokeMember("ObjectID", BindingFlags.GetProperty Or _
                                                           BindingFlags.IgnoreCase, _
                                                           Nothing, Obj, Nothing).ToString
        ObjectID = Ob
    End Function

    ''' <summary>
    ''' Unlike the neighbouring getters, this returns the raw value without ToString, so a Nothing
    ''' result reaches the caller instead of raising an error here.
    ''' </summary>
    Public Function ObjectName(ByVal Obj As Object) As Object
        Dim Ob As Object
        Ob = Obj.GetType.InvokeMember("ObjectName", BindingFlags.GetProperty Or _
                                                       BindingFlags.IgnoreCase, _
                                                       Nothing, Obj, Nothing)
        ObjectName = Ob
    End Function

    Public Function OwnerID(ByRef Obj As Object) As String 'ID Лист / ModelSpace
        Dim Owners As String
        Owners = Obj.GetType.InvokeMember("OwnerID", BindingFlags.GetProperty Or _
                                                          BindingFlags.IgnoreCase, _
                                                          Nothing, Obj, Nothing).ToString

        OwnerID = Owners
    End Function

    Public Function Update(ByRef Obj As Object) As String
        Dim Res As String
        Res = Obj.GetType.InvokeMember("Update", BindingFlags.InvokeMethod, _
                                       Nothing, Obj, Nothing)
        Update = Res
    End Function

#Region "ПСП-ДСС СОФТ"
    Public Function AcBlocks(ByRef AcDoc As Object) As Object 'Коллекция Блоки
        Dim AcBlock As Object
        AcBlock = AcDoc.GetType.InvokeMember("Blocks", _
                                             BindingFlags.GetProperty, Nothing, _
                                             AcDoc, Nothing)

        AcBlocks = AcBlock
    End Function

    ''' <summary>
    ''' Looks a block definition up by name through Item. Any failure, such as an unknown name, is
    ''' swallowed and Nothing is returned, so callers must test the result before using it.
    ''' </summary>
    Public Function Blocks(ByRef AcBlocks As Object, ByVal BlockName As String) As Object 'объект (блок) с именем
        Dim Block As Object = Nothing
        Try
            Block = AcBlocks.GetType.InvokeMember("Item", _
                                                  BindingFlags.InvokeMethod, Nothing, _
                                                  AcBlocks, {BlockName})
        Catch ex As Exception

        End Try

        Blocks = Block
    End Function


    ''' <summary>
    ''' Returns the raw Rows value of the table. Together with AcTableColumns it bounds loops that
    ''' read cells through AcTableGetText.
    ''' </summary>
    Public Function AcTableRows(ByRef AcTable As Object) As Object
        Return AcTable.GetType.InvokeMember("Rows", BindingFlags.GetProperty Or BindingFlags.Public, _
                                     Nothing, AcTable, Nothing)
    End Function

    Public Function AcTableColumns(ByRef AcTable As Object) As Object
        Return AcTable.GetType.InvokeMember("Columns", BindingFlags.GetProperty Or BindingFlags.Public, _
                                     Nothing, AcTable, Nothing)
    End Function


    ''' <summary>
    ''' X and Y are boxed as Long and passed as the first and second arguments of GetText. The cell
    ''' value is returned as text through ToString.
    ''' </summary>
    Public Function AcTableGetText(ByRef AcTable As Object, _
                                   ByVal X As Long, _
                                   ByVal Y As Long) As String
        Return AcTable.GetType.InvokeMember("GetText", _
                                     BindingFlags.Public Or BindingFlags.InvokeMethod, _
                                     Nothing, _
                                     AcTable, {X, Y}).ToString

    End Function

#End Region
    ''' <summary>
    ''' Each point is a coordinate array, for example p1 = {0, 0, 0} and p2 = {100, 50, 0}. Obj is
    ''' the space or block that receives the line, and the new line entity is returned.
    ''' </summary>
    Public Function AddLine(ByRef Obj As Object, ByVal p1() As Double, ByVal p2() As Double) As Object
        Dim Points(1) As Object
        Points(0) = p1
        Points(1) = p2

        Dim Vari As Object = Obj.GetType.InvokeMember("AddLine", BindingFlags.InvokeMethod, Nothing, Obj, Points)
        AddLine = Vari
    End Function

    ''' <summary>
    ''' The centre is a coordinate array and the radius a plain Double. They are passed in that
    ''' order, and the new circle is returned.
    ''' </summary>
    Public Function AddCircle(ByRef Obj As Object, ByVal Centr() As Double, ByVal Rad As Double) As Object
        Dim Args(1) As Object
        Args(0) = Centr
        Args(1) = Rad

        Dim Vari As Object = Obj.GetType.InvokeMember("AddCircle", BindingFlags.InvokeMethod, Nothing, Obj, Args)
        AddCircle = Vari
    End Function

    Public Function TextStyles(ByRef AcDoc As Object) As Object 'Коллекция стили текста
        Dim AcTS As Object
        AcTS = AcDoc.GetType.InvokeMember("TextStyles", _
                                          BindingFlags.GetProperty, Nothing, _
                                          AcDoc, Nothing)

        TextStyles = AcTS
    End Function
    ''' <summary>
    ''' Calls Add on a text-style collection, such as the one from TextStyles, with NameFont as the
    ''' new style's name. Returns the created style.
    ''' </summary>
    Public Function TextStylesAddFont(ByRef objTextStyle As Object, ByVal NameFont As String) As Object 'Добавить шрифт
        Dim b As Object
        Dim d(0) As Object
        d(0) = NameFont

        b = objTextStyle.GetType.InvokeMember("Add", BindingFlags.InvokeMethod, Nothing, objTextStyle, d)

        TextStylesAddFont = b
    End Function
    ''' <summary>
    ''' Passes five positional arguments to SetFont: the typeface name, two Nothing values and two
    ''' fixed numbers. Returns the same style object it was given, so calls can be chained.
    ''' </summary>
    Public Function TextStylesSetFont(ByRef objTextStyle As Object, ByVal NameFont As String) As Object 'УстановитьШрифт
        Dim d(0) As Object
        d(0) = NameFont

        objTextStyle.GetType.InvokeMember("SetFont", _
                                          BindingFlags.InvokeMethod, Nothing, _
                                          objTextStyle, _
                                          {NameFont, Nothing, Nothing, 0, 32})

        TextStylesSetFont = objTextStyle
    End Function

    ''' <summary>
    ''' The command text is sent unchanged, so any terminating characters the command line needs
    ''' must already be in Str.
    ''' </summary>
    Public Function SendCommand(ByRef Obj As Object, ByVal Str As String) As Object
        Dim i(0) As Object
        i(0) = Str
        Dim Vari As Object = Obj.GetType.InvokeMember("SendCommand", BindingFlags.InvokeMethod, Nothing, Obj, i)
        SendCommand = Vari
    End Function

    Public Function AcDocLayouts(ByRef AcDoc As Object) As Object 'Коллекция Листы
        Dim AcL As Object
        AcL = AcDoc.GetType.InvokeMember("Layouts", _
                                         BindingFlags.GetProperty, Nothing, _
                                         AcDoc, Nothing)

        AcDocLayouts = AcL
    End Function

    ''' <summary>
    ''' The Count value is converted to Integer by assignment. The result serves as the upper bound
    ''' when looping with Item.
    ''' </summary>
    Public Function Count(ByRef Objects As Object) As Integer 'Величина коллекции
        Dim Val As Integer
        Val = Objects.GetType.InvokeMember("Count", _
                                           BindingFlags.GetProperty, Nothing, _
                                           Objects, Nothing)
        Count = Val
    End Function

    ''' <summary>
    ''' Index is an Object so the same helper takes a number or a name, for example Item(layouts, 0)
    ''' or Item(layouts, "Model"). The value is wrapped in a one-element argument array for the Item
    ''' call.
    ''' </summary>
    Public Function Item(ByRef Objects As Object, _
                         ByVal Index As Object) As Object 'Объект по номеру/Item Лист по номеру
        Dim IndexObj(0) As Object
        IndexObj(0) = Index

        Dim Val As Object
        Val = Objects.GetType.InvokeMember("Item", _
                                           BindingFlags.InvokeMethod, Nothing, _
                                           Objects, IndexObj)
        Item = Val
    End Function

    Public Function Name(ByRef Obj As Object) As String 'Имя (Лист)
        Dim Val As String
        Val = Obj.GetType.InvokeMember("Name", _
                                        BindingFlags.GetProperty Or BindingFlags.IgnoreCase, Nothing, _
                                        Obj, Nothing).ToString
        Name = Val
    End Function


    ''' <summary>
    ''' The value is passed as a single-element inline array to the property setter. The meaning of
    ''' the number depends on the target object.
    ''' </summary>
    Public Sub StandardScale(ByRef Obj As Object, _
                             ByVal Value As Integer) 'Масштаб стандартный
        Obj.GetType.InvokeMember("StandardScale", BindingFlags.SetProperty, Nothing, Obj, {Value})
    End Sub

    Public Sub PlotType(ByRef Obj As Object, _
                        ByVal Value As Integer) 'Тип, начертания, печатать чертеж
        Obj.GetType.InvokeMember("PlotType", BindingFlags.SetProperty, Nothing, _
                                 Obj, {Value})
    End Sub

    Public Function AcPlot(ByRef AcDoc As Object) As Object 'Объект Plot
        Dim AcP As Object
        AcP = AcDoc.GetType.InvokeMember("Plot", BindingFlags.GetProperty, Nothing, _
                                         AcDoc, Nothing)

        AcPlot = AcP
    End Function
    ''' <summary>
    ''' Names is wrapped as one argument, so the whole list of layout names goes to SetLayoutsToPlot
    ''' as a single value. Call this before PlotToFile to choose what is plotted.
    ''' </summary>
    Public Sub SetLayoutsToPlot(ByRef AcPlot As Object, _
                                ByVal Names As Object) 'Задать листы листов при печати
        AcPlot.GetType.InvokeMember("SetLayoutsToPlot", BindingFlags.InvokeMethod, Nothing, _
                                    AcPlot, {Names})

    End Sub
    ''' <summary>
    ''' The output file name and the printer name are passed positionally, in that order.
    ''' </summary>
    Public Sub PlotToFile(ByRef AcPlot As Object, _
                          ByVal NameFile As String, _
                          ByVal NamePrinter As String) 'Печать в файл
        AcPlot.GetType.InvokeMember("PlotToFile", BindingFlags.InvokeMethod, Nothing, _
                                    AcPlot, {NameFile, NamePrinter})
    End Sub

    Public Function AcPreferences(ByRef AcadApp As Object) As Object 'Предпочтения
        Dim AcD As Object
        AcD = AcadApp.GetType.InvokeMember("Preferences", BindingFlags.GetProperty, Nothing, _
                                           AcadApp, Nothing)

        AcPreferences = AcD
    End Function

    Public Function AcPreferencesFiles(ByRef AcPreferences As Object) As Object 'Файл предпочтений
        Dim AcF As Object
        AcF = AcPreferences.GetType.InvokeMember("Files", BindingFlags.GetProperty, Nothing, _
                                           AcPreferences, Nothing)

        AcPreferencesFiles = AcF
    End Function

    ''' <summary>
    ''' Reads the support search path and returns it as text through ToString.
    ''' </summary>
    Public Function AcPreferencesFilesSupportPath(ByRef AcPreferencesFiles As Object) As String 'Путь к папке поддержки
        Dim AcS As Object
        AcS = AcPreferencesFiles.GetType.InvokeMember("SupportPath", BindingFlags.GetProperty Or _
                                                       BindingFlags.IgnoreCase, Nothing, _
                                           AcPreferencesFiles, Nothing).ToString

        AcPreferencesFilesSupportPath = AcS
    End Function
    ''' <summary>
    ''' This two-parameter overload shares its name with the plotting helper above. It sets the
    ''' SupportPath property of the Files object instead of plotting.
    ''' </summary>
    Public Sub PlotToFile(ByRef AcPreferencesFiles As Object, _
                          ByVal SupportPath As String) 'назначить путь к папке поддержки
        AcPreferencesFiles.GetType.InvokeMember("SupportPath", BindingFlags.SetProperty, Nothing, _
                                    AcPreferencesFiles, {SupportPath})
    End Sub

    ''' <summary>
    ''' Calls GetPoint with no arguments, so no prompt or base point is supplied. The picked point
    ''' is returned as a raw object.
    ''' </summary>
    Public Function GetPoint(ByRef AcDocAcadUtility As Object) As Object
        Return AcDocAcadUtility.GetType.InvokeMember("GetPoint", BindingFlags.InvokeMethod, Nothing, AcDocAcadUtility, Nothing)
    End Function

    ''' <summary>
    ''' Only the insertion point varies. The text string and the third argument are fixed, so each
    ''' call places the same text at Pt.
    ''' </summary>
    Public Function AddText(ByRef Obj As Object, ByVal Pt() As Double) As Object

        Dim TextArgs(2) As Object
        TextArgs(0) = "CAD Reflect Success!"
        TextArgs(1) = Pt
        TextArgs(2) = 23

        Dim Vari As Object = Obj.GetType.InvokeMember("AddText", BindingFlags.InvokeMethod, Nothing, Obj, TextArgs)
        AddText = Vari
    End Function
    ''' <summary>
    ''' The value of the named variable is assigned to a String, so numeric or point values arrive
    ''' in their converted text form.
    ''' </summary>
    Public Function GetVariable(ByRef AcDoc As Object, ByVal NameVariable As String) As String
        Dim Val(0) As Object
        Val(0) = NameVariable
        Dim VariPoint As String = AcDoc.GetType.InvokeMember("GetVariable", BindingFlags.InvokeMethod, Nothing, AcDoc, Val)
        GetVariable = VariPoint
    End Function

    ''' <summary>
    ''' Only Integer values can be written through this helper. The name and the value are passed
    ''' positionally.
    ''' </summary>
    Public Function SetVariable(ByRef AcDoc As Object, ByVal NameVariable As String, ByVal Val As Integer) As String
        Dim Vals(1) As Object
        Vals(0) = NameVariable
        Vals(1) = Val
        Dim VariPoint As String = AcDoc.GetType.InvokeMember("SetVariable", BindingFlags.InvokeMethod, Nothing, AcDoc, Vals)
        SetVariable = VariPoint
    End Function

    ''' <summary>
    ''' Called on the Documents collection with no arguments, this creates a new drawing and returns
    ''' it.
    ''' </summary>
    Public Function AcDocAdd(ByRef AcDoc As Object) As Object
        Return AcDoc.GetType.InvokeMember("Add", BindingFlags.InvokeMethod, Nothing, AcDoc, Nothing)
    End Function
#End Region

#Region "View"
    Public Sub Regen(ByRef AcadApp As Object)
        AcadApp.GetType.InvokeMember("Regen", BindingFlags.InvokeMethod, Nothing, AcadApp, Nothing)
    End Sub


    ''' <summary>
    ''' The two arrays are the opposite corners of the window to zoom to, passed as two positional
    ''' arguments.
    ''' </summary>
    Public Sub ZoomWindow(ByRef Obj As Object, ByVal p1() As Double, ByVal p2() As Double)
        Dim Points(1) As Object
        Points(0) = p1
        Points(1) = p2
        Obj.GetType.InvokeMember("ZoomWindow", BindingFlags.InvokeMethod, Nothing, Obj, Points)
    End Sub

    Public Sub ZoomExtents(ByRef AcadApp As Object)
        AcadApp.GetType.InvokeMember("ZoomExtents", BindingFlags.InvokeMethod, Nothing, AcadApp, Nothing)
    End Sub
    ''' <summary>
    ''' This overload keeps the ZoomExtents name but invokes ZoomScaled, passing the scale factor
    ''' and then the scale type.
    ''' </summary>
    Public Sub ZoomExtents(ByRef AcadApp As Object, ByVal Scale As Double, ByVal ZoomScaleType As Integer)
        AcadApp.GetType.InvokeMember("ZoomScaled", BindingFlags.InvokeMethod, Nothing, AcadApp, {Scale, ZoomScaleType})
    End Sub
    ''' <summary>
    ''' Pt.ToArray passes a new array built from Pt as the centre. The magnitude follows as the
    ''' second argument.
    ''' </summary>
    Public Sub ZoomCenter(ByRef AcadApp As Object, ByVal Pt() As Object, ByVal magnitude As Double)
        AcadApp.GetType.InvokeMember("ZoomCenter", BindingFlags.InvokeMethod, Nothing, AcadApp, {Pt.ToArray, magnitude})
    End Sub
#End Region


End Module

End Namespace
