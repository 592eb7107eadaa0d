Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormTempNastrShtampTablica
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms

    Friend WithEvents Check_VsegoListovUser2 As CheckBox
    Friend WithEvents Check_NaimenovanieUser2 As CheckBox
    Friend WithEvents Group_User1 As GroupBox
    Friend WithEvents Text_ReviziaYUser1 As TextBox
    Friend WithEvents Text_ReviziaXUser1 As TextBox
    Friend WithEvents Check_ReviziaUser1 As CheckBox
    Friend WithEvents Text_NomerStraniciYUser1 As TextBox
    Friend WithEvents Text_NomerStraniciXUser1 As TextBox
    Friend WithEvents Check_NomerStraniciUser1 As CheckBox
    Friend WithEvents TXT_User1X As Label
    Friend WithEvents TXT_User1Y As Label
    Friend WithEvents Text_NaimenovanieYUser1 As TextBox
    Friend WithEvents Text_NaimenovanieXUser1 As TextBox
    Friend WithEvents Text_ShifrYUser1 As TextBox
    Friend WithEvents Text_ShifrXUser1 As TextBox
    Friend WithEvents Text_VsegoListovYUser1 As TextBox
    Friend WithEvents Text_VsegoListovXUser1 As TextBox
    Friend WithEvents Text_NomerListaYUser1 As TextBox
    Friend WithEvents Text_NomerListaXUser1 As TextBox
    Friend WithEvents Check_ShifrUser1 As CheckBox
    Friend WithEvents Check_NomerListaUser1 As CheckBox
    Friend WithEvents Check_VsegoListovUser1 As CheckBox
    Friend WithEvents Check_NaimenovanieUser1 As CheckBox
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_NuznoUkazatSelect As Label
    ''' <summary>
    ''' The change-mark (Izm) controls for all six groups are declared together here, not inside
    ''' each group's block. Look them up by group suffix rather than by position in this list.
    ''' </summary>
    Friend WithEvents Text_IzmYTitul As TextBox
    Friend WithEvents Text_IzmXTitul As TextBox
    Friend WithEvents Check_IzmTitul As CheckBox
    Friend WithEvents Text_IzmYUser2 As TextBox
    Friend WithEvents Text_IzmXUser2 As TextBox
    Friend WithEvents Check_IzmUser2 As CheckBox
    Friend WithEvents Text_IzmYForm3 As TextBox
    Friend WithEvents Text_IzmXForm3 As TextBox
    Friend WithEvents Check_IzmForm3 As CheckBox
    Friend WithEvents Text_IzmYForm5 As TextBox
    Friend WithEvents Text_IzmXForm5 As TextBox
    Friend WithEvents Check_IzmForm5 As CheckBox
    Friend WithEvents Text_IzmYForm6 As TextBox
    Friend WithEvents Text_IzmXForm6 As TextBox
    Friend WithEvents Check_IzmForm6 As CheckBox
    Friend WithEvents Text_IzmYUser1 As TextBox
    Friend WithEvents Text_IzmXUser1 As TextBox
    Friend WithEvents Check_IzmUser1 As CheckBox
    Friend WithEvents TXT_Profil As Label

#Region "Фоновые переменные"
    ''' <summary>
    ''' Переменная, чтобы инициализировали функции, но не обновляли шаблон или БД
    ''' </summary>
    ''' <remarks></remarks>
    Dim UserFormInitialize As Boolean
#End Region

End Class
