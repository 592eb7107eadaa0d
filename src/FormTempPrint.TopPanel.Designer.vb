Partial Class FormTempPrint
    Inherits System.Windows.Forms.Form

    Public WithEvents Panel_Knopki As System.Windows.Forms.Panel
    Public WithEvents Button_SaveSpisokFile As System.Windows.Forms.Button
    Public WithEvents Button_OpenSpisokFile As System.Windows.Forms.Button
    Public WithEvents Button_CountA4 As System.Windows.Forms.Button
    Public WithEvents Button_RenameTab As System.Windows.Forms.Button
    Public WithEvents Button_CheckNomer As System.Windows.Forms.Button
    Public WithEvents Button_ExportExcel As System.Windows.Forms.Button
    Public WithEvents Button_VidelitRamki As System.Windows.Forms.Button
    Public WithEvents Button_NeVidelitRamki As System.Windows.Forms.Button
    Public WithEvents Button_VieportOFF As System.Windows.Forms.Button
    Public WithEvents Button_VieportON As System.Windows.Forms.Button
    Public WithEvents Button_PasteText As System.Windows.Forms.Button
    Public WithEvents Button_Atribut As System.Windows.Forms.Button
    Public WithEvents Button_Numeration As System.Windows.Forms.Button
    Public WithEvents Button_Vedomost As System.Windows.Forms.Button
    Public WithEvents Panel_Verh As System.Windows.Forms.Panel
    Public WithEvents Group_PolniiPoisk As System.Windows.Forms.GroupBox
    Public WithEvents Radio_PolniiPoisk As System.Windows.Forms.RadioButton
    Public WithEvents Radio_BistriiPoisk As System.Windows.Forms.RadioButton
    Public WithEvents Group_Sort As System.Windows.Forms.GroupBox
    Public WithEvents Radio_SortirovkaСolumns As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SortirovkaYX As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SortirovkaXY As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SortirovkaFormat As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SortirovkaList As System.Windows.Forms.RadioButton
    Public WithEvents Check_UchetImeniSort As System.Windows.Forms.CheckBox
    Public WithEvents Radio_SortirovkaYX2 As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SortirovkaXY2 As System.Windows.Forms.RadioButton
    Public WithEvents Combo_Dopusk As System.Windows.Forms.ComboBox
    Public WithEvents Picture_SortirovkaYX As System.Windows.Forms.PictureBox
    Public WithEvents Picture_SortirovkaXY As System.Windows.Forms.PictureBox
    Public WithEvents Picture_SortirovkaXY2 As System.Windows.Forms.PictureBox
    Public WithEvents Picture_SortirovkaYX2 As System.Windows.Forms.PictureBox
    Public WithEvents Check_SortirovkaPoVerhu As System.Windows.Forms.CheckBox
    Public WithEvents Check_SortirovkaPoNizu As System.Windows.Forms.CheckBox
    Public WithEvents Check_UchetShifrSort As System.Windows.Forms.CheckBox
    Public WithEvents Radio_SortirovkaStranica As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SortirovkaVkladka As System.Windows.Forms.RadioButton
    Public WithEvents TXT_Dopusk As System.Windows.Forms.Label
    Public WithEvents Group_Osnovnoe As System.Windows.Forms.GroupBox
    Public WithEvents Radio_DokumentAll As System.Windows.Forms.RadioButton
End Class
