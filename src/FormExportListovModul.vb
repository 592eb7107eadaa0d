''' <summary>
''' The six indexes below must match the column order of the sheet table, 0 to 5. They are public
''' writable fields, so assigning one moves every read of that column.
''' </summary>
Module FormExportListovModul
	''' <summary>
	''' Индекс столбца Имя листа сохранения.
	''' Varible for DataGrid Export.
	''' </summary>
	Public ExpListColumnDrawingNameSave As Integer = 0
	''' <summary>
	''' Индекс столбца Путь файла сохранения.
	''' Varible for DataGrid Export.
	''' </summary>
	Public ExpListColumnPutFailaSave As Integer = 1
	''' <summary>
	''' Индекс столбца Имя Рисунока для открытия.
	''' Varible for DataGrid Export.
	''' </summary>
	Public ExpListColumnDrawingName As Integer = 2
	''' <summary>
	''' Индекс столбца Имя вкладки.
	''' Varible for DataGrid Export.
	''' </summary>
	Public ExpListColumnNameVkladka As Integer = 3
	''' <summary>
	''' Индекс столбца Номер вкладки.
	''' Varible for DataGrid Export.
	''' </summary>
	Public ExpListColumnTabNomer As Integer = 4
	''' <summary>
	''' Индекс столбца Полный Путь и имя рисунка.
	''' Varible for DataGrid Export.
	''' </summary>
	Public ExpListColumnDrawingFullPut As Integer = 5
	''' <summary>
	''' Запуск заполнения таблицы экспорта листов.
	''' </summary>
	''' <param name="FormExportListov">Активная форма Экспорт Листов.</param>
	Public Sub SubStartExportListov(ByRef FormExportListov As FormTempExportListov)
		On Error Resume Next

		' Starting the form only fills the table and exports nothing.
		SubObnovitExportListov(FormExportListov)
	End Sub
	''' <summary>
	''' Заполнение таблицы экспорта листов.
	''' </summary>
	''' <param name="FormExportListov">Активная форма Экспорт Листов.</param>
	Public Sub SubObnovitExportListov(ByRef FormExportListov As FormTempExportListov)
		On Error Resume Next

		' When this check returns False the table is left as it was.
		If GetCADPodklusen(True) = False Then Exit Sub
		' Any state other than the per-table radio being checked, including none checked, goes to
		' the all-sheets branch.
		If FormExportListov.Radio_ExportPoTabl.Checked = True Then
			ZapolnitTablicuExportListovPoTablice(FormExportListov)
		Else
			ZapolnitTablicuExportListovAll(FormExportListov)
		End If
	End Sub
	''' <summary>
	''' Старт после нажатия кнопки СТАРТ.
	''' </summary>
	''' <param name="FormExportListov">Активная форма Экспорт Листов.</param>
	Public Sub SubButtonStart(ByRef FormExportListov As FormTempExportListov)
		On Error Resume Next

		' This is cleared before the connection check, so it is False after every press, even when
		' the run stops at the check.
		Prervat = False
		If GetCADPodklusen(True) = False Then Exit Sub
		If FormExportListov.Radio_ExportPoTabl.Checked = True Then
			StartExportListovPoTablice(FormExportListov)
		Else
			StartExportListovAll(FormExportListov)
		End If
	End Sub
End Module
