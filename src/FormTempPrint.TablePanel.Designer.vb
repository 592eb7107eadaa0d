Partial Class FormTempPrint
    Inherits System.Windows.Forms.Form

    Public WithEvents Button_PokazatRamku As System.Windows.Forms.Button
    Public WithEvents Button_MoveFullDown As System.Windows.Forms.Button
    Public WithEvents Button_MoveFullUp As System.Windows.Forms.Button
    Public WithEvents Button_MoveUP As System.Windows.Forms.Button
    Public WithEvents Button_MoveDown As System.Windows.Forms.Button
    Public WithEvents Button_NaitiFormatiVnutriPolyline As System.Windows.Forms.Button
    Public WithEvents Check_Zadanie As System.Windows.Forms.CheckBox
    Public WithEvents Check_DobavitVtablicu As System.Windows.Forms.CheckBox
    Public WithEvents Button_NaitiFormati As System.Windows.Forms.Button
    Public WithEvents Button_VibratNaitiFormati As System.Windows.Forms.Button
    Public WithEvents TXT_NaidenoVsego As System.Windows.Forms.Label
    Public WithEvents TXT_VremiaObrabotki As System.Windows.Forms.Label
    Public WithEvents Panel_Tablica As System.Windows.Forms.Panel
    Public WithEvents Picture_PokazatRamku As System.Windows.Forms.PictureBox
    Public WithEvents Combo_NamePrinter As System.Windows.Forms.ComboBox
    Public WithEvents Combo_FormatLista As System.Windows.Forms.ComboBox
    Public WithEvents Combo_StilPeshati As System.Windows.Forms.ComboBox
    Public WithEvents Combo_PerevorotLista As System.Windows.Forms.ComboBox
    Public WithEvents Button_UdalitStroku As System.Windows.Forms.Button
    Public WithEvents Button_PokazatStolbci As System.Windows.Forms.Button
    Public WithEvents Button_GetSloiObject As Button
End Class
