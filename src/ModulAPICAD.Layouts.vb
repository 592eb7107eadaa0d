Imports jalrorio.torvolio

Partial Module ModulAPICAD

#Region "Layout"

    ''' <summary>
    ''' Makes the tab with this name the active layout. True when the tab exists and the switch
    ''' raised no error, False otherwise.
    ''' </summary>
    Public Function LayoutActivateByName(ByVal LayoutName As String) As Boolean
        'LayoutActivateByName активируем Вкладку по имени
        'LayoutActivateByName(string LayoutName) As Boolean
        On Error Resume Next
        Err.Clear()
        Dim Lay As Object = Nothing
        Lay = ThisDrawing.Layouts.Item(LayoutName)
        If Lay Is Nothing Then Return False
        Select Case AppMarkaCAD
            Case Else
                ThisDrawing.ActiveLayout = Lay
        End Select
        If Err.Number <> 0 Then
            Err.Clear()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Makes the Model tab the active layout.
    ''' </summary>
    Public Sub LayoutModelActivate()
        'LayoutModelActivate() активируем Вкладку Модель
        On Error Resume Next
        LayoutActivateByName("Model")
    End Sub

    ''' <summary>
    ''' Name of the active tab, "" when it cannot be read.
    ''' </summary>
    Public Function LayoutGetActiveName() As String
        'LayoutGetActiveName() имя активной Вкладки
        On Error Resume Next
        Dim NameLayout As String = ""
        NameLayout = ThisDrawing.ActiveLayout.Name
        Return NameLayout
    End Function

    ''' <summary>
    ''' The active layout object, Nothing when it cannot be read.
    ''' </summary>
    Public Function LayoutGetActiveObject() As Object
        'LayoutGetActiveObject() объект активной Вкладки
        On Error Resume Next
        Dim Lay As Object = Nothing
        Lay = ThisDrawing.ActiveLayout
        Return Lay
    End Function

    ''' <summary>
    ''' The layout whose own handle is LayoutHWND (as stored by the layout tables), Nothing when
    ''' the handle is not found.
    ''' </summary>
    Public Function LayoutGetByObjectHWND(ByVal LayoutHWND As String) As Object
        On Error Resume Next
        Dim obj As Object = GetObjectHWNDToObject(LayoutHWND)
        Return obj
    End Function

    ''' <summary>
    ''' OwnerHWND is the handle of an entity's owner (the model or paper space block, see
    ''' ObjectGetOwnerHWND). Returns the name of that block's layout, "" when not found.
    ''' </summary>
    Public Function LayoutGetNameLayoutByObjectHWND(ByVal OwnerHWND As String) As String
        On Error Resume Next
        Dim NameLayout As String = ""
        Dim Owner As Object = GetObjectHWNDToObject(OwnerHWND)
        If Owner Is Nothing Then Return NameLayout
        NameLayout = Owner.Layout.Name
        Return NameLayout
    End Function

    ''' <summary>
    ''' Same owner handle as LayoutGetNameLayoutByObjectHWND. Returns the TabOrder of the owner's
    ''' layout as text (Model is "0"), "" when not found.
    ''' </summary>
    Public Function LayoutGetTabOrderByObjectHWND(ByVal OwnerHWND As String) As String
        On Error Resume Next
        Dim TabOrder As String = ""
        Dim Owner As Object = GetObjectHWNDToObject(OwnerHWND)
        If Owner Is Nothing Then Return TabOrder
        TabOrder = CStr(Owner.Layout.TabOrder)
        Return TabOrder
    End Function

    ''' <summary>
    ''' TabOrder of the named tab as text (Model is "0"), "" when there is no such tab.
    ''' </summary>
    Public Function LayoutGetTabOrderByName(ByVal LayoutName As String) As String
        On Error Resume Next
        Dim TabOrder As String = ""
        Dim Lay As Object = Nothing
        Lay = ThisDrawing.Layouts.Item(LayoutName)
        If Lay Is Nothing Then Return TabOrder
        TabOrder = CStr(Lay.TabOrder)
        Return TabOrder
    End Function

    ''' <summary>
    ''' True when a tab with this name exists.
    ''' </summary>
    Public Function LayoutCheckName(ByVal LayoutName As String) As Boolean
        On Error Resume Next
        Err.Clear()
        Dim Lay As Object = Nothing
        Lay = ThisDrawing.Layouts.Item(LayoutName)
        If Lay Is Nothing Then
            Err.Clear()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds a tab and returns it, Nothing when Add fails. The name is cleaned with
    ''' CpecSimvolZamenaCAD first. Proverka: if a tab with that name exists, "(1)", "(2)"... is
    ''' added as in LayoutRenameAddNomer. Activate: the new tab is made active. LayoutName returns
    ''' the name actually used.
    ''' </summary>
    Public Function LayoutAdd(ByRef LayoutName As String, ByVal Activate As Boolean, ByVal Proverka As Boolean) As Object
        'LayoutAdd добавляем Вкладку
        'LayoutAdd(ref string LayoutName, bool Activate, bool Proverka) As Object
        'Activate - сделать новую вкладку активной
        'Proverka - если вкладка такая существует, то добавляется нумерация типа (1),(2) и т.д.
        On Error Resume Next
        Dim NewName As String = API.CpecSimvolZamenaCAD(LayoutName)
        If Proverka = True Then
            Dim noi As Integer = 1
            Dim NewName1 As String = NewName
            Do While LayoutCheckName(NewName1) = True
                NewName1 = NewName & "(" & CStr(noi) & ")"
                noi = noi + 1
            Loop
            NewName = NewName1
        End If
        Dim NewLayout As Object = Nothing
        Select Case AppMarkaCAD
            Case Else
                NewLayout = ThisDrawing.Layouts.Add(NewName)
        End Select
        If NewLayout Is Nothing Then Return Nothing
        LayoutName = NewName
        If Activate = True Then LayoutActivateByName(NewName)
        Return NewLayout
    End Function

    ''' <summary>
    ''' ThisDrawing.ActiveSpace: 1 = model space (Model tab), 0 = paper space (a layout tab). 0
    ''' also when it cannot be read.
    ''' </summary>
    Public Function GetLayoutActive() As Integer
        On Error Resume Next
        Dim LayoutActive As Integer = 0
        LayoutActive = ThisDrawing.ActiveSpace
        Return LayoutActive
    End Function

#End Region

End Module
