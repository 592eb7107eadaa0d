Partial Class FormTempNastrShtampTablica
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents Button_Save As Button
    Public WithEvents Button_Default As Button
    Public WithEvents Check_IacheikaSnizuVerh As CheckBox
    Public WithEvents Text_ShifrXForm5 As TextBox
    Public WithEvents Text_ShifrYForm5 As TextBox
    Public WithEvents Text_NaimenovanieXForm5 As TextBox
    Public WithEvents Text_NaimenovanieYForm5 As TextBox
    Public WithEvents Text_VsegoListovXForm5 As TextBox
    Public WithEvents Text_VsegoListovYForm5 As TextBox
    Public WithEvents Text_NomerListaYForm5 As TextBox
    Public WithEvents Text_NomerListaXForm5 As TextBox
    Public WithEvents Group_Forma5 As GroupBox
    Public WithEvents Text_ShifrXForm6 As TextBox
    Public WithEvents Text_ShifrYForm6 As TextBox
    Public WithEvents Text_NomerListaYForm6 As TextBox
    Public WithEvents Text_NomerListaXForm6 As TextBox
    Public WithEvents Group_Forma6 As GroupBox
    Public WithEvents Text_ShifrXForm3 As TextBox
    Public WithEvents Text_ShifrYForm3 As TextBox
    Public WithEvents Text_NaimenovanieXForm3 As TextBox
    Public WithEvents Text_NaimenovanieYForm3 As TextBox
    Public WithEvents Text_VsegoListovXForm3 As TextBox
    Public WithEvents Text_VsegoListovYForm3 As TextBox
    Public WithEvents Text_NomerListaXForm3 As TextBox
    Public WithEvents Text_NomerListaYForm3 As TextBox
    Public WithEvents Group_Forma3 As GroupBox
End Class
