Public Class ParFormNastrAutoFolderPrint
    Public Property Check_AutoFolderPrint As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_AutoFolderPrint")
    Public Property Check_NewCADAutoFolderPrint As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NewCADAutoFolderPrint")
    Public Property Check_CloseNewCADAutoFolderPrint As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_CloseNewCADAutoFolderPrint")
    Public Property Check_ShowFormAutoFolderPrint As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_ShowFormAutoFolderPrint")

    Public Property Radio_KudaPrintPrint As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_KudaPrintPrint")
    Public Property Radio_KudaPrintNaPrinter As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_KudaPrintNaPrinter")
    Public Property Radio_KudaPrintPublishPDF As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_KudaPrintPublishPDF")

    Public Property Radio_SaveFileVozle As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_SaveFileVozle")
    Public Property Radio_SaveFileToFolder As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_SaveFileToFolder")
    Public Property Radio_SaveFileToSubFolder As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_SaveFileToSubFolder")
    Public Property Radio_SaveFileDelete As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_SaveFileDelete")

    Public Property Text_PutFolderPrint As ControlValue(Of String) = New ControlValue(Of String)("C:\1", "Text_PutFolderPrint")
    Public Property Text_PeriodProverka As ControlValue(Of String) = New ControlValue(Of String)("15", "Text_PeriodProverka")

    Public Property Text_PutSaveKuda As ControlValue(Of String) = New ControlValue(Of String)("C:\1", "Text_PutSaveKuda")
    Public Property Text_NamePapkaSave As ControlValue(Of String) = New ControlValue(Of String)("PrintFile", "Text_NamePapkaSave")
End Class
