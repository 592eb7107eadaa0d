<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormTempPrint
	Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Print1Tablica As DataGridView
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Mnu_LangCombo As ToolStripComboBox
    Friend WithEvents Mnu_Bit As ToolStripMenuItem
    Friend WithEvents Button_ProvSPDS As Button
    Friend WithEvents Mnu_ProfilCombo As ToolStripComboBox
    Friend WithEvents Mnu_Profil As ToolStripMenuItem
    Friend WithEvents Mnu_ProfilAdd As ToolStripMenuItem
    Friend WithEvents Mnu_ProfilDelete As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Menu_DopFunction As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Button_SozdatListi As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Button_ExportListov As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Button_ExportFormatov As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Button_SobratVfail As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Picture_Dopusk As PictureBox
    Friend WithEvents Check_PoiskProxy As CheckBox
    Friend WithEvents NewProgressBar As ZProgressBar
    Friend WithEvents Mnu_Help As ToolStripMenuItem
    Friend WithEvents Check_Mashtab1 As CheckBox
    Friend WithEvents Check_Mashtab2 As CheckBox
    Friend WithEvents Check_Mashtab3 As CheckBox
    Friend WithEvents Check_Mashtab4 As CheckBox
    Friend WithEvents Check_Mashtab5 As CheckBox
    Friend WithEvents Text_Mashtab1 As TextBox
    Friend WithEvents Button_Mashtab1 As Button
    Friend WithEvents Button_Mashtab2 As Button
    Friend WithEvents Button_Mashtab3 As Button
    Friend WithEvents Button_Mashtab4 As Button
    Friend WithEvents Button_Mashtab5 As Button
    Friend WithEvents Text_Mashtab2 As TextBox
    Friend WithEvents Text_Mashtab3 As TextBox
    Friend WithEvents Text_Mashtab4 As TextBox
    Friend WithEvents Text_Mashtab5 As TextBox
    Friend WithEvents Button_BlockPoGabaritu As Button
    Friend WithEvents Button_HelpSPDS As Button
    Friend WithEvents Button_EditPMPFile As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents Button_EditPropLayouts As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Button_EditPropDocs As ToolStripMenuItem
    Friend WithEvents Radio_SortirovkaByLine As RadioButton
    Friend WithEvents Check_PublishByLine As CheckBox
    Friend WithEvents Check_PublishByZadanie As CheckBox
    Friend WithEvents Group_SortirovkaLayout As GroupBox
    Friend WithEvents Radio_SortirovkaLayoutByName As RadioButton
    Friend WithEvents Radio_SortirovkaLayoutByOrder As RadioButton
    Friend WithEvents Check_PoiskTable As CheckBox
    Friend WithEvents Radio_SortirovkaByLineGorVprav As RadioButton
    Friend WithEvents Radio_SortirovkaByLineVertVniz As RadioButton
    Friend WithEvents Button_VernutInDrawing As Button
    Friend WithEvents Menu_CopyPast As ContextMenuStrip
    Friend WithEvents ContMenu_Copy As ToolStripMenuItem
    Friend WithEvents ContMenu_CopyAll As ToolStripMenuItem
    Friend WithEvents Separator_1 As ToolStripSeparator
    Friend WithEvents ContMenu_Paste As ToolStripMenuItem
    Friend WithEvents Separator_2 As ToolStripSeparator
    Friend WithEvents ContMenu_DeleteRow As ToolStripMenuItem
    Friend WithEvents Separator_4 As ToolStripSeparator
    Friend WithEvents ContMenu_Clear As ToolStripMenuItem
    Friend WithEvents ContMenu_ZRazdelit As ToolStripMenuItem
    Friend WithEvents ContMenu_AllByActive As ToolStripMenuItem
    Friend WithEvents Mnu_Day As ToolStripMenuItem
    Friend WithEvents Button_Deystvie As Button
    Friend WithEvents Panel_ByLineNaprav As Panel
    Friend WithEvents Check_PublishByFile As CheckBox

    Private dragRect As Rectangle
End Class
