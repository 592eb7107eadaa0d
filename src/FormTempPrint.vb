' Constructor builds the form's controls, applies the active language, wraps Print1Tablica in a
' TableGridClass, passes ParamFormPrint and the form to SetParamNastrToFormControls, then creates
' the table's columns.
Partial Public Class FormTempPrint
    Inherits Form

#Region "Declarations"
    Dim UserFormInitialize As Boolean = False
    Dim PerenosimStroku As Boolean = False
    Dim fromIndex As Integer = -1 ' Индекс строки, которую перетаскиваем
    Dim dragIndex As Integer = -1 ' Индекс строки, на которую перетаскиваем
#End Region

    Public Sub New()
        ' Any step below that raises an error is skipped, and construction carries on with the
        ' next line.
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True
        FormTempPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
        Dim tableGrid As New TableGridClass(Print1Tablica, False, 20, 4, True, False)
        ModulParamControls.SetParamNastrToFormControls(Of ParFormPrint)(ModulParamControlsForm.ParamFormPrint, Me)
        CreateColumnsTable()
    End Sub
End Class
