Partial Class FormTempNastrShtampTablica
    Inherits System.Windows.Forms.Form

    Public WithEvents Group_Titul As GroupBox
    Public WithEvents Text_ReviziaYTitul As TextBox
    Public WithEvents Text_ReviziaXTitul As TextBox
    Public WithEvents Check_ReviziaTitul As CheckBox
    Public WithEvents Text_NomerStraniciYTitul As TextBox
    Public WithEvents Text_NomerStraniciXTitul As TextBox
    Public WithEvents Check_NomerStraniciTitul As CheckBox
    Public WithEvents TXT_XTitul As Label
    Public WithEvents TXT_YTitul As Label
    Public WithEvents Text_NaimenovanieYTitul As TextBox
    Public WithEvents Text_NaimenovanieXTitul As TextBox
    Public WithEvents Text_ShifrYTitul As TextBox
    Public WithEvents Text_ShifrXTitul As TextBox
    Public WithEvents Text_VsegoListovYTitul As TextBox
    Public WithEvents Text_VsegoListovXTitul As TextBox
    Public WithEvents Text_NomerListaYTitul As TextBox
    Public WithEvents Text_NomerListaXTitul As TextBox
    Public WithEvents Check_ShifrTitul As CheckBox
    Public WithEvents Check_NomerListaTitul As CheckBox
    Public WithEvents Check_VsegoListovTitul As CheckBox
    Public WithEvents Check_NaimenovanieTitul As CheckBox
    Public WithEvents Group_User2 As GroupBox
    Public WithEvents Text_ReviziaYUser2 As TextBox
    Public WithEvents Text_ReviziaXUser2 As TextBox
    Public WithEvents Check_ReviziaUser2 As CheckBox
    Public WithEvents Text_NomerStraniciYUser2 As TextBox
    Public WithEvents Text_NomerStraniciXUser2 As TextBox
    Public WithEvents Check_NomerStraniciUser2 As CheckBox
    Public WithEvents TXT_User2X As Label
    Public WithEvents TXT_User2Y As Label
    Public WithEvents Text_NaimenovanieYUser2 As TextBox
    Public WithEvents Text_NaimenovanieXUser2 As TextBox
    Public WithEvents Text_ShifrYUser2 As TextBox
    Public WithEvents Text_ShifrXUser2 As TextBox
    Public WithEvents Text_VsegoListovYUser2 As TextBox
    Public WithEvents Text_VsegoListovXUser2 As TextBox
    Public WithEvents Text_NomerListaYUser2 As TextBox
    Public WithEvents Text_NomerListaXUser2 As TextBox
    Public WithEvents Check_ShifrUser2 As CheckBox
    Public WithEvents Check_NomerListaUser2 As CheckBox
End Class
