' Re-applies a form's localized designer resources at run time, so its language can change without
' recreating the form. SetLanguage gets a ComponentResourceManager for the form's type and a
' CultureInfo for the code. Both are kept in module-level caches that last for the life of the
' process. It then walks the form: its title, every control reached recursively through Controls,
' and the parts that are not in Controls, which are grid columns and tool strip items including
' nested submenus. Every level uses the one resource manager built for the top-level form's type.
Imports System.ComponentModel
Imports System.Globalization

Public Module ModulLangFormLocalization

    ''' <summary>
    ''' One resource manager per form type, created on first use and reused on every later language
    ''' switch.
    ''' </summary>
    Private MeResourceManagersCache As New Dictionary(Of Type, ComponentResourceManager)
    Private MeCultureExistsCache As New Dictionary(Of String, Boolean)
    Private MeCultureCache As New Dictionary(Of String, CultureInfo)

    Private Function GetResourceManager(ByVal FormType As Type) As ComponentResourceManager
        On Error Resume Next

        If Not MeResourceManagersCache.ContainsKey(FormType) Then
            Dim resMngr As New ComponentResourceManager(FormType)
            MeResourceManagersCache(FormType) = resMngr
        End If

        Return MeResourceManagersCache(FormType)
    End Function

    Private Function GetCultureInfo(ByVal LanguageCode As String) As CultureInfo
        On Error Resume Next

        If String.IsNullOrEmpty(LanguageCode) Then
            Return CultureInfo.InvariantCulture
        End If

        If Not MeCultureCache.ContainsKey(LanguageCode) Then
            ' CreateSpecificCulture turns a neutral code into a region culture, so "fr" yields
            ' fr-FR; resource lookup then falls back from there through the parent cultures.
            Dim culture As CultureInfo = CultureInfo.CreateSpecificCulture(LanguageCode)
            MeCultureCache(LanguageCode) = culture
        End If

        Return MeCultureCache(LanguageCode)
    End Function

    ''' <summary>
    ''' Does nothing for a null form or an empty code; otherwise it localizes the form and
    ''' everything under it.
    ''' </summary>
    Public Sub SetLanguage(ByVal ActiveForm As Control, ByVal LanguageCode As String)
        On Error Resume Next

        If ActiveForm Is Nothing Then Exit Sub
        If String.IsNullOrEmpty(LanguageCode) Then Exit Sub

        Dim resourceManager As ComponentResourceManager = GetResourceManager(ActiveForm.GetType())
        Dim culture As CultureInfo = GetCultureInfo(LanguageCode)

        ApplyResourcesToForm(ActiveForm, resourceManager, culture)
    End Sub

    Private Sub ApplyResourcesToForm(ByVal ActiveForm As Control, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        ' Установка заголовка формы
        Dim formTitle = ResourceManager.GetObject("$this.Text", Culture)
        ' "$this.Text" is the key the Windows Forms designer uses for the root component's own
        ' Text, so this sets the caption; with no such entry the caption stays as it was.
        If formTitle IsNot Nothing Then
            ActiveForm.Text = formTitle.ToString()
        End If

        ' Применяем ресурсы ко всем элементам управления
        ApplyResourcesToControls(ActiveForm, ResourceManager, Culture)
    End Sub

    ''' <summary>
    ''' Within the loop, each child first gets its context menu, then its own stored properties.
    ''' ApplyResources sets every property found under keys such as "btnOk.Text" or "btnOk.Size".
    ''' Grids and strips then get their own handling and are not descended into, while any other
    ''' child that has children is walked in turn.
    ''' </summary>
    Private Sub ApplyResourcesToControls(ByVal Parent As Control, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        If Not Parent.ContextMenuStrip Is Nothing Then
            ApplyResourcesToContextMenuStrip(Parent.ContextMenuStrip, ResourceManager, Culture)
        End If

        For Each ctrl As Control In Parent.Controls
            If Not ctrl.ContextMenuStrip Is Nothing Then
                ApplyResourcesToContextMenuStrip(ctrl.ContextMenuStrip, ResourceManager, Culture)
            End If

            ' Установка текста и свойств для обычных элементов управления
            If Not String.IsNullOrEmpty(ctrl.Name) Then
                ResourceManager.ApplyResources(ctrl, ctrl.Name, Culture)
            End If

            ' Обработка DataGridView и столбцов
            If TypeOf (ctrl) Is DataGridView Then
                ApplyResourcesToDataGridView(CType(ctrl, DataGridView), ResourceManager, Culture)
                Continue For
            End If

            ' MenuStrip derives from ToolStrip, so the ToolStrip test below would also catch it;
            ' both reach the same item walk.
            If TypeOf (ctrl) Is MenuStrip Then
                ApplyResourcesToMenuStrip(CType(ctrl, MenuStrip), ResourceManager, Culture)
                Continue For
            End If

            If TypeOf (ctrl) Is ToolStrip Then
                ApplyResourcesToToolStrip(CType(ctrl, ToolStrip), ResourceManager, Culture)
                Continue For
            End If

            ' Обработка вложенных контейнеров
            If ctrl.HasChildren Then
                ApplyResourcesToControls(ctrl, ResourceManager, Culture)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Grid columns are components outside the Controls collection, so each named column's stored
    ''' properties, such as its HeaderText, are applied here.
    ''' </summary>
    Private Sub ApplyResourcesToDataGridView(ByVal Grid As DataGridView, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        If Grid Is Nothing Then Exit Sub
        If Grid.Columns Is Nothing Then Exit Sub

        For Each col As DataGridViewColumn In Grid.Columns
            If Not String.IsNullOrEmpty(col.Name) Then
                ResourceManager.ApplyResources(col, col.Name, Culture)
            End If
        Next
    End Sub

    Private Sub ApplyResourcesToMenuStrip(ByVal MenuStrip As MenuStrip, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        If MenuStrip Is Nothing Then Exit Sub
        ApplyResourcesToToolStripItems(MenuStrip.Items, ResourceManager, Culture)
    End Sub

    Private Sub ApplyResourcesToToolStrip(ByVal ToolStrip As ToolStrip, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        If ToolStrip Is Nothing Then Exit Sub
        ApplyResourcesToToolStripItems(ToolStrip.Items, ResourceManager, Culture)
    End Sub

    Private Sub ApplyResourcesToContextMenuStrip(ByVal ContextMenu As ContextMenuStrip, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        If ContextMenu Is Nothing Then Exit Sub
        ApplyResourcesToToolStripItems(ContextMenu.Items, ResourceManager, Culture)
    End Sub

    ''' <summary>
    ''' Items are matched by their own Name in the same form resources. Items deriving from
    ''' ToolStripDropDownItem, such as menu items and drop-down buttons, are walked into their
    ''' DropDownItems, so submenus of any depth are covered.
    ''' </summary>
    Private Sub ApplyResourcesToToolStripItems(ByVal Items As ToolStripItemCollection, ByVal ResourceManager As ComponentResourceManager, ByVal Culture As CultureInfo)
        On Error Resume Next

        If Items Is Nothing Then Exit Sub

        For Each item As ToolStripItem In Items
            If item Is Nothing Then Continue For

            If Not String.IsNullOrEmpty(item.Name) Then
                ResourceManager.ApplyResources(item, item.Name, Culture)
            End If

            ' Обработка подменю (рекурсивно)
            If TypeOf (item) Is ToolStripDropDownItem Then
                Dim dropDownItem = CType(item, ToolStripDropDownItem)
                If dropDownItem.DropDownItems IsNot Nothing AndAlso dropDownItem.DropDownItems.Count > 0 Then
                    ApplyResourcesToToolStripItems(dropDownItem.DropDownItems, ResourceManager, Culture)
                End If
            End If
        Next
    End Sub

End Module
