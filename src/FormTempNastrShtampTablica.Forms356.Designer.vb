Partial Class FormTempNastrShtampTablica
    Inherits System.Windows.Forms.Form

    Public WithEvents Picture_Verh As PictureBox
    Friend WithEvents TableLayout_Table As TableLayoutPanel
    Public WithEvents Check_NomeraSozdaniTablicei As CheckBox
    Friend WithEvents Check_UchitivatCoordinatiForm As CheckBox
    Public WithEvents Text_NomerStraniciXForm3 As TextBox
    Public WithEvents Text_NomerStraniciYForm3 As TextBox
    Public WithEvents Check_NomerStraniciForm3 As CheckBox
    Public WithEvents TXT_X3 As Label
    Public WithEvents TXT_Y3 As Label
    Public WithEvents Check_ShifrForm3 As CheckBox
    Public WithEvents Check_NomerListaForm3 As CheckBox
    Public WithEvents Check_VsegoListovForm3 As CheckBox
    Public WithEvents Check_NaimenovanieForm3 As CheckBox
    Public WithEvents Text_NomerStraniciYForm5 As TextBox
    Public WithEvents Text_NomerStraniciXForm5 As TextBox
    Public WithEvents Check_NomerStraniciForm5 As CheckBox
    Public WithEvents TXT_X5 As Label
    Public WithEvents TXT_Y5 As Label
    Public WithEvents Check_ShifrForm5 As CheckBox
    Public WithEvents Check_NomerListaForm5 As CheckBox
    Public WithEvents Check_VsegoListovForm5 As CheckBox
    Public WithEvents Check_NaimenovanieForm5 As CheckBox
    Public WithEvents Text_NaimenovanieYForm6 As TextBox
    Public WithEvents Text_NaimenovanieXForm6 As TextBox
    Public WithEvents Text_VsegoListovYForm6 As TextBox
    Public WithEvents Text_VsegoListovXForm6 As TextBox
    Public WithEvents Text_NomerStraniciYForm6 As TextBox
    Public WithEvents Text_NomerStraniciXForm6 As TextBox
    Public WithEvents Check_NomerStraniciForm6 As CheckBox
    Public WithEvents TXT_X6 As Label
    Public WithEvents TXT_Y6 As Label
    Public WithEvents Check_ShifrForm6 As CheckBox
    Public WithEvents Check_NomerListaForm6 As CheckBox
    Public WithEvents Check_VsegoListovForm6 As CheckBox
    Public WithEvents Check_NaimenovanieForm6 As CheckBox

    Public WithEvents Text_ReviziaYForm3 As TextBox
    Public WithEvents Text_ReviziaXForm3 As TextBox
    Public WithEvents Check_ReviziaForm3 As CheckBox
    Public WithEvents Text_ReviziaYForm5 As TextBox
    Public WithEvents Text_ReviziaXForm5 As TextBox
    Public WithEvents Check_ReviziaForm5 As CheckBox
    Public WithEvents Text_ReviziaYForm6 As TextBox
    Public WithEvents Text_ReviziaXForm6 As TextBox
    Public WithEvents Check_ReviziaForm6 As CheckBox
End Class
