''' <summary>
''' Keeps one shared FormTempStartHelp reference, Nothing until assigned elsewhere.
''' </summary>
Module FormStartHelpModul
	Public FormStartHelp As FormTempStartHelp
End Module
