<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZNomerName
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Combo_FormatIzm = New ComboBox()
        TXT_Izm = New Label()
        Combo_FormatNaimenovanie = New ComboBox()
        Check_Suffiks = New CheckBox()
        Text_Suffiks = New TextBox()
        Check_Prefiks = New CheckBox()
        TXT_ZamenitNa = New Label()
        Text_Prefiks = New TextBox()
        TXT_ZamenitShto = New Label()
        TXT_NomerStranica = New Label()
        Text_ZamenitNa = New TextBox()
        TXT_List = New Label()
        TXT_Shifr = New Label()
        TXT_Naimenovanie = New Label()
        Text_ZamenitShto = New TextBox()
        TXT_TextPolzovatel2 = New Label()
        TXT_TextPolzovatel1 = New Label()
        TXT_TextPolzovatel0 = New Label()
        Text_Polzovatel1 = New TextBox()
        Text_Polzovatel2 = New TextBox()
        Text_Polzovatel0 = New TextBox()
        TXT_NomerFile = New Label()
        Check_Translit = New CheckBox()
        TXT_StilPrint = New Label()
        TXT_Format = New Label()
        TXT_ListFormat = New Label()
        TXT_NomerAtribut = New Label()
        TXT_NameVkladka = New Label()
        TXT_NameFile = New Label()
        TXT_VsegoListov = New Label()
        TXT_Revizia = New Label()
        Combo_FormatList = New ComboBox()
        Combo_FormatShifr = New ComboBox()
        Combo_FormatNomerStranica = New ComboBox()
        Combo_FormatVsegoListov = New ComboBox()
        Combo_FormatRevizia = New ComboBox()
        Text_StartNomer = New TextBox()
        Text_DataTime = New TextBox()
        TXT_DataTime = New Label()
        Check_NameFileTolkoCifra = New CheckBox()
        Check_NomerAtributTolkoCifra = New CheckBox()
        Check_NameVkladkaTolkoCifra = New CheckBox()
        Combo_Translit = New ComboBox()
        Check_UchetPusto = New CheckBox()
        Text_PrefList = New TextBox()
        Text_SuffList = New TextBox()
        Text_PrefNaimenovanie = New TextBox()
        Text_SuffNaimenovanie = New TextBox()
        Text_PrefShifr = New TextBox()
        Text_SuffShifr = New TextBox()
        Text_PrefNomerStranica = New TextBox()
        Text_SuffNomerStranica = New TextBox()
        Text_PrefVsegoListov = New TextBox()
        Text_SuffVsegoListov = New TextBox()
        Text_PrefRevizia = New TextBox()
        Text_SuffRevizia = New TextBox()
        Text_PrefIzm = New TextBox()
        Text_SuffIzm = New TextBox()
        TXT_Pref = New Label()
        TXT_Suf = New Label()
        Check_TitulEsli40Pusto = New CheckBox()
        TXT_LayerFormat = New Label()
        Panel_All = New Panel()
        Panel_All.SuspendLayout()
        SuspendLayout()
        ' 
        ' Combo_FormatIzm
        ' 
        Combo_FormatIzm.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatIzm.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatIzm.DropDownWidth = 80
        Combo_FormatIzm.FormattingEnabled = True
        Combo_FormatIzm.Location = New Point(204, 381)
        Combo_FormatIzm.Name = "Combo_FormatIzm"
        Combo_FormatIzm.Size = New Size(57, 21)
        Combo_FormatIzm.TabIndex = 77
        ' 
        ' TXT_Izm
        ' 
        TXT_Izm.AutoSize = True
        TXT_Izm.ImeMode = ImeMode.NoControl
        TXT_Izm.Location = New Point(3, 384)
        TXT_Izm.Name = "TXT_Izm"
        TXT_Izm.Size = New Size(47, 13)
        TXT_Izm.TabIndex = 73
        TXT_Izm.Text = "46 - Изм"
        ' 
        ' Combo_FormatNaimenovanie
        ' 
        Combo_FormatNaimenovanie.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatNaimenovanie.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatNaimenovanie.DropDownWidth = 80
        Combo_FormatNaimenovanie.FormattingEnabled = True
        Combo_FormatNaimenovanie.Location = New Point(204, 276)
        Combo_FormatNaimenovanie.Name = "Combo_FormatNaimenovanie"
        Combo_FormatNaimenovanie.Size = New Size(57, 21)
        Combo_FormatNaimenovanie.TabIndex = 83
        ' 
        ' Check_Suffiks
        ' 
        Check_Suffiks.AutoSize = True
        Check_Suffiks.ImeMode = ImeMode.NoControl
        Check_Suffiks.Location = New Point(6, 488)
        Check_Suffiks.Name = "Check_Suffiks"
        Check_Suffiks.Size = New Size(72, 17)
        Check_Suffiks.TabIndex = 12
        Check_Suffiks.Text = "Суффикс"
        Check_Suffiks.UseVisualStyleBackColor = True
        ' 
        ' Text_Suffiks
        ' 
        Text_Suffiks.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_Suffiks.Location = New Point(164, 486)
        Text_Suffiks.MaxLength = 0
        Text_Suffiks.Name = "Text_Suffiks"
        Text_Suffiks.Size = New Size(137, 21)
        Text_Suffiks.TabIndex = 13
        Text_Suffiks.Text = "-"
        ' 
        ' Check_Prefiks
        ' 
        Check_Prefiks.AutoSize = True
        Check_Prefiks.ImeMode = ImeMode.NoControl
        Check_Prefiks.Location = New Point(6, 467)
        Check_Prefiks.Name = "Check_Prefiks"
        Check_Prefiks.Size = New Size(70, 17)
        Check_Prefiks.TabIndex = 10
        Check_Prefiks.Text = "Префикс"
        Check_Prefiks.UseVisualStyleBackColor = True
        ' 
        ' TXT_ZamenitNa
        ' 
        TXT_ZamenitNa.AutoSize = True
        TXT_ZamenitNa.ImeMode = ImeMode.NoControl
        TXT_ZamenitNa.Location = New Point(3, 447)
        TXT_ZamenitNa.Name = "TXT_ZamenitNa"
        TXT_ZamenitNa.Size = New Size(112, 13)
        TXT_ZamenitNa.TabIndex = 77
        TXT_ZamenitNa.Text = "Заменить текст, чем"
        ' 
        ' Text_Prefiks
        ' 
        Text_Prefiks.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_Prefiks.Location = New Point(164, 465)
        Text_Prefiks.MaxLength = 0
        Text_Prefiks.Name = "Text_Prefiks"
        Text_Prefiks.Size = New Size(137, 21)
        Text_Prefiks.TabIndex = 11
        Text_Prefiks.Text = "-"
        ' 
        ' TXT_ZamenitShto
        ' 
        TXT_ZamenitShto.AutoSize = True
        TXT_ZamenitShto.ImeMode = ImeMode.NoControl
        TXT_ZamenitShto.Location = New Point(3, 426)
        TXT_ZamenitShto.Name = "TXT_ZamenitShto"
        TXT_ZamenitShto.Size = New Size(112, 13)
        TXT_ZamenitShto.TabIndex = 1
        TXT_ZamenitShto.Text = "Заменить текст, что"
        ' 
        ' TXT_NomerStranica
        ' 
        TXT_NomerStranica.AutoSize = True
        TXT_NomerStranica.ImeMode = ImeMode.NoControl
        TXT_NomerStranica.Location = New Point(3, 321)
        TXT_NomerStranica.Name = "TXT_NomerStranica"
        TXT_NomerStranica.Size = New Size(94, 13)
        TXT_NomerStranica.TabIndex = 49
        TXT_NomerStranica.Text = "43 - Страница No"
        ' 
        ' Text_ZamenitNa
        ' 
        Text_ZamenitNa.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_ZamenitNa.Location = New Point(164, 444)
        Text_ZamenitNa.MaxLength = 0
        Text_ZamenitNa.Name = "Text_ZamenitNa"
        Text_ZamenitNa.Size = New Size(137, 21)
        Text_ZamenitNa.TabIndex = 54
        Text_ZamenitNa.Text = "-"
        ' 
        ' TXT_List
        ' 
        TXT_List.AutoSize = True
        TXT_List.ImeMode = ImeMode.NoControl
        TXT_List.Location = New Point(3, 258)
        TXT_List.Name = "TXT_List"
        TXT_List.Size = New Size(69, 13)
        TXT_List.TabIndex = 10
        TXT_List.Text = "40 - Лист No"
        ' 
        ' TXT_Shifr
        ' 
        TXT_Shifr.AutoSize = True
        TXT_Shifr.ImeMode = ImeMode.NoControl
        TXT_Shifr.Location = New Point(3, 300)
        TXT_Shifr.Name = "TXT_Shifr"
        TXT_Shifr.Size = New Size(59, 13)
        TXT_Shifr.TabIndex = 39
        TXT_Shifr.Text = "42 - Шифр"
        ' 
        ' TXT_Naimenovanie
        ' 
        TXT_Naimenovanie.AutoSize = True
        TXT_Naimenovanie.ImeMode = ImeMode.NoControl
        TXT_Naimenovanie.Location = New Point(3, 279)
        TXT_Naimenovanie.Name = "TXT_Naimenovanie"
        TXT_Naimenovanie.Size = New Size(102, 13)
        TXT_Naimenovanie.TabIndex = 9
        TXT_Naimenovanie.Text = "41 - Наименование"
        ' 
        ' Text_ZamenitShto
        ' 
        Text_ZamenitShto.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_ZamenitShto.Location = New Point(164, 423)
        Text_ZamenitShto.MaxLength = 0
        Text_ZamenitShto.Name = "Text_ZamenitShto"
        Text_ZamenitShto.Size = New Size(137, 21)
        Text_ZamenitShto.TabIndex = 53
        Text_ZamenitShto.Text = "-"
        ' 
        ' TXT_TextPolzovatel2
        ' 
        TXT_TextPolzovatel2.AutoSize = True
        TXT_TextPolzovatel2.ImeMode = ImeMode.NoControl
        TXT_TextPolzovatel2.Location = New Point(3, 218)
        TXT_TextPolzovatel2.Name = "TXT_TextPolzovatel2"
        TXT_TextPolzovatel2.Size = New Size(132, 13)
        TXT_TextPolzovatel2.TabIndex = 15
        TXT_TextPolzovatel2.Text = "32 - Текст пользователя"
        ' 
        ' TXT_TextPolzovatel1
        ' 
        TXT_TextPolzovatel1.AutoSize = True
        TXT_TextPolzovatel1.ImeMode = ImeMode.NoControl
        TXT_TextPolzovatel1.Location = New Point(3, 197)
        TXT_TextPolzovatel1.Name = "TXT_TextPolzovatel1"
        TXT_TextPolzovatel1.Size = New Size(132, 13)
        TXT_TextPolzovatel1.TabIndex = 16
        TXT_TextPolzovatel1.Text = "31 - Текст пользователя"
        ' 
        ' TXT_TextPolzovatel0
        ' 
        TXT_TextPolzovatel0.AutoSize = True
        TXT_TextPolzovatel0.ImeMode = ImeMode.NoControl
        TXT_TextPolzovatel0.Location = New Point(3, 176)
        TXT_TextPolzovatel0.Name = "TXT_TextPolzovatel0"
        TXT_TextPolzovatel0.Size = New Size(132, 13)
        TXT_TextPolzovatel0.TabIndex = 17
        TXT_TextPolzovatel0.Text = "30 - Текст пользователя"
        ' 
        ' Text_Polzovatel1
        ' 
        Text_Polzovatel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_Polzovatel1.Location = New Point(164, 194)
        Text_Polzovatel1.MaxLength = 0
        Text_Polzovatel1.Name = "Text_Polzovatel1"
        Text_Polzovatel1.Size = New Size(137, 21)
        Text_Polzovatel1.TabIndex = 13
        Text_Polzovatel1.Text = "-"
        Text_Polzovatel1.TextAlign = HorizontalAlignment.Center
        ' 
        ' Text_Polzovatel2
        ' 
        Text_Polzovatel2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_Polzovatel2.Location = New Point(164, 215)
        Text_Polzovatel2.MaxLength = 0
        Text_Polzovatel2.Name = "Text_Polzovatel2"
        Text_Polzovatel2.Size = New Size(137, 21)
        Text_Polzovatel2.TabIndex = 12
        Text_Polzovatel2.Text = "-"
        Text_Polzovatel2.TextAlign = HorizontalAlignment.Center
        ' 
        ' Text_Polzovatel0
        ' 
        Text_Polzovatel0.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_Polzovatel0.Location = New Point(164, 173)
        Text_Polzovatel0.MaxLength = 0
        Text_Polzovatel0.Name = "Text_Polzovatel0"
        Text_Polzovatel0.Size = New Size(137, 21)
        Text_Polzovatel0.TabIndex = 14
        Text_Polzovatel0.Text = "-"
        Text_Polzovatel0.TextAlign = HorizontalAlignment.Center
        ' 
        ' TXT_NomerFile
        ' 
        TXT_NomerFile.AutoSize = True
        TXT_NomerFile.ImeMode = ImeMode.NoControl
        TXT_NomerFile.Location = New Point(3, 155)
        TXT_NomerFile.Name = "TXT_NomerFile"
        TXT_NomerFile.Size = New Size(191, 13)
        TXT_NomerFile.TabIndex = 18
        TXT_NomerFile.Text = "20 - Номер по порядку, начинать с -"
        ' 
        ' Check_Translit
        ' 
        Check_Translit.AutoSize = True
        Check_Translit.ImeMode = ImeMode.NoControl
        Check_Translit.Location = New Point(6, 509)
        Check_Translit.Name = "Check_Translit"
        Check_Translit.Size = New Size(109, 17)
        Check_Translit.TabIndex = 42
        Check_Translit.Text = "Транслитерация"
        Check_Translit.UseVisualStyleBackColor = True
        ' 
        ' TXT_StilPrint
        ' 
        TXT_StilPrint.AutoSize = True
        TXT_StilPrint.ImeMode = ImeMode.NoControl
        TXT_StilPrint.Location = New Point(3, 117)
        TXT_StilPrint.Name = "TXT_StilPrint"
        TXT_StilPrint.Size = New Size(214, 13)
        TXT_StilPrint.TabIndex = 21
        TXT_StilPrint.Text = "14 - Стиль печати (настройки принтера)"
        ' 
        ' TXT_Format
        ' 
        TXT_Format.AutoSize = True
        TXT_Format.ImeMode = ImeMode.NoControl
        TXT_Format.Location = New Point(3, 79)
        TXT_Format.Name = "TXT_Format"
        TXT_Format.Size = New Size(229, 13)
        TXT_Format.TabIndex = 24
        TXT_Format.Text = "12 - Формат (имя формата в окне настроек)"
        ' 
        ' TXT_ListFormat
        ' 
        TXT_ListFormat.AutoSize = True
        TXT_ListFormat.ImeMode = ImeMode.NoControl
        TXT_ListFormat.Location = New Point(3, 98)
        TXT_ListFormat.Name = "TXT_ListFormat"
        TXT_ListFormat.Size = New Size(214, 13)
        TXT_ListFormat.TabIndex = 20
        TXT_ListFormat.Text = "13 - Формат листа (настройки принтера)"
        ' 
        ' TXT_NomerAtribut
        ' 
        TXT_NomerAtribut.AutoSize = True
        TXT_NomerAtribut.ImeMode = ImeMode.NoControl
        TXT_NomerAtribut.Location = New Point(3, 26)
        TXT_NomerAtribut.Name = "TXT_NomerAtribut"
        TXT_NomerAtribut.Size = New Size(132, 13)
        TXT_NomerAtribut.TabIndex = 5
        TXT_NomerAtribut.Text = "1-9 - Значение атрибута"
        ' 
        ' TXT_NameVkladka
        ' 
        TXT_NameVkladka.AutoSize = True
        TXT_NameVkladka.ImeMode = ImeMode.NoControl
        TXT_NameVkladka.Location = New Point(3, 60)
        TXT_NameVkladka.Name = "TXT_NameVkladka"
        TXT_NameVkladka.Size = New Size(94, 13)
        TXT_NameVkladka.TabIndex = 23
        TXT_NameVkladka.Text = "11 - Имя вкладки"
        ' 
        ' TXT_NameFile
        ' 
        TXT_NameFile.AutoSize = True
        TXT_NameFile.ImeMode = ImeMode.NoControl
        TXT_NameFile.Location = New Point(3, 43)
        TXT_NameFile.Name = "TXT_NameFile"
        TXT_NameFile.Size = New Size(83, 13)
        TXT_NameFile.TabIndex = 22
        TXT_NameFile.Text = "10 - Имя файла"
        ' 
        ' TXT_VsegoListov
        ' 
        TXT_VsegoListov.AutoSize = True
        TXT_VsegoListov.ImeMode = ImeMode.NoControl
        TXT_VsegoListov.Location = New Point(3, 342)
        TXT_VsegoListov.Name = "TXT_VsegoListov"
        TXT_VsegoListov.Size = New Size(95, 13)
        TXT_VsegoListov.TabIndex = 71
        TXT_VsegoListov.Text = "44 - Всего листов"
        ' 
        ' TXT_Revizia
        ' 
        TXT_Revizia.AutoSize = True
        TXT_Revizia.ImeMode = ImeMode.NoControl
        TXT_Revizia.Location = New Point(3, 363)
        TXT_Revizia.Name = "TXT_Revizia"
        TXT_Revizia.Size = New Size(70, 13)
        TXT_Revizia.TabIndex = 72
        TXT_Revizia.Text = "45 - Ревизия"
        ' 
        ' Combo_FormatList
        ' 
        Combo_FormatList.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatList.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatList.DropDownWidth = 80
        Combo_FormatList.FormattingEnabled = True
        Combo_FormatList.Location = New Point(204, 255)
        Combo_FormatList.Name = "Combo_FormatList"
        Combo_FormatList.Size = New Size(57, 21)
        Combo_FormatList.TabIndex = 71
        ' 
        ' Combo_FormatShifr
        ' 
        Combo_FormatShifr.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatShifr.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatShifr.DropDownWidth = 80
        Combo_FormatShifr.FormattingEnabled = True
        Combo_FormatShifr.Location = New Point(204, 297)
        Combo_FormatShifr.Name = "Combo_FormatShifr"
        Combo_FormatShifr.Size = New Size(57, 21)
        Combo_FormatShifr.TabIndex = 73
        ' 
        ' Combo_FormatNomerStranica
        ' 
        Combo_FormatNomerStranica.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatNomerStranica.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatNomerStranica.DropDownWidth = 80
        Combo_FormatNomerStranica.FormattingEnabled = True
        Combo_FormatNomerStranica.Location = New Point(204, 318)
        Combo_FormatNomerStranica.Name = "Combo_FormatNomerStranica"
        Combo_FormatNomerStranica.Size = New Size(57, 21)
        Combo_FormatNomerStranica.TabIndex = 74
        ' 
        ' Combo_FormatVsegoListov
        ' 
        Combo_FormatVsegoListov.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatVsegoListov.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatVsegoListov.DropDownWidth = 80
        Combo_FormatVsegoListov.FormattingEnabled = True
        Combo_FormatVsegoListov.Location = New Point(204, 339)
        Combo_FormatVsegoListov.Name = "Combo_FormatVsegoListov"
        Combo_FormatVsegoListov.Size = New Size(57, 21)
        Combo_FormatVsegoListov.TabIndex = 75
        ' 
        ' Combo_FormatRevizia
        ' 
        Combo_FormatRevizia.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_FormatRevizia.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_FormatRevizia.DropDownWidth = 80
        Combo_FormatRevizia.FormattingEnabled = True
        Combo_FormatRevizia.Location = New Point(204, 360)
        Combo_FormatRevizia.Name = "Combo_FormatRevizia"
        Combo_FormatRevizia.Size = New Size(57, 21)
        Combo_FormatRevizia.TabIndex = 76
        ' 
        ' Text_StartNomer
        ' 
        Text_StartNomer.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_StartNomer.Location = New Point(260, 152)
        Text_StartNomer.MaxLength = 0
        Text_StartNomer.Name = "Text_StartNomer"
        Text_StartNomer.Size = New Size(41, 21)
        Text_StartNomer.TabIndex = 47
        Text_StartNomer.Text = "1"
        Text_StartNomer.TextAlign = HorizontalAlignment.Center
        ' 
        ' Text_DataTime
        ' 
        Text_DataTime.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_DataTime.Location = New Point(164, 402)
        Text_DataTime.MaxLength = 0
        Text_DataTime.Name = "Text_DataTime"
        Text_DataTime.Size = New Size(137, 21)
        Text_DataTime.TabIndex = 79
        Text_DataTime.Text = "dd.MM.yyyy HH:mm:ss"
        Text_DataTime.TextAlign = HorizontalAlignment.Center
        ' 
        ' TXT_DataTime
        ' 
        TXT_DataTime.AutoSize = True
        TXT_DataTime.ImeMode = ImeMode.NoControl
        TXT_DataTime.Location = New Point(3, 405)
        TXT_DataTime.Name = "TXT_DataTime"
        TXT_DataTime.Size = New Size(104, 13)
        TXT_DataTime.TabIndex = 78
        TXT_DataTime.Text = "50 - Дата и Время :"
        ' 
        ' Check_NameFileTolkoCifra
        ' 
        Check_NameFileTolkoCifra.AutoSize = True
        Check_NameFileTolkoCifra.ImeMode = ImeMode.NoControl
        Check_NameFileTolkoCifra.Location = New Point(164, 42)
        Check_NameFileTolkoCifra.Name = "Check_NameFileTolkoCifra"
        Check_NameFileTolkoCifra.Size = New Size(99, 17)
        Check_NameFileTolkoCifra.TabIndex = 80
        Check_NameFileTolkoCifra.Text = "Только цифры"
        Check_NameFileTolkoCifra.UseVisualStyleBackColor = True
        ' 
        ' Check_NomerAtributTolkoCifra
        ' 
        Check_NomerAtributTolkoCifra.AutoSize = True
        Check_NomerAtributTolkoCifra.Location = New Point(164, 25)
        Check_NomerAtributTolkoCifra.Name = "Check_NomerAtributTolkoCifra"
        Check_NomerAtributTolkoCifra.Size = New Size(99, 17)
        Check_NomerAtributTolkoCifra.TabIndex = 82
        Check_NomerAtributTolkoCifra.Text = "Только цифры"
        Check_NomerAtributTolkoCifra.UseVisualStyleBackColor = True
        ' 
        ' Check_NameVkladkaTolkoCifra
        ' 
        Check_NameVkladkaTolkoCifra.AutoSize = True
        Check_NameVkladkaTolkoCifra.Location = New Point(164, 59)
        Check_NameVkladkaTolkoCifra.Name = "Check_NameVkladkaTolkoCifra"
        Check_NameVkladkaTolkoCifra.Size = New Size(99, 17)
        Check_NameVkladkaTolkoCifra.TabIndex = 81
        Check_NameVkladkaTolkoCifra.Text = "Только цифры"
        Check_NameVkladkaTolkoCifra.UseVisualStyleBackColor = True
        ' 
        ' Combo_Translit
        ' 
        Combo_Translit.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Combo_Translit.DropDownStyle = ComboBoxStyle.DropDownList
        Combo_Translit.FormattingEnabled = True
        Combo_Translit.Items.AddRange(New Object() {"ГОСТ Р 52535.1-2006", "Заказ 1"})
        Combo_Translit.Location = New Point(164, 507)
        Combo_Translit.Name = "Combo_Translit"
        Combo_Translit.Size = New Size(137, 21)
        Combo_Translit.TabIndex = 84
        ' 
        ' Check_UchetPusto
        ' 
        Check_UchetPusto.AutoSize = True
        Check_UchetPusto.Checked = True
        Check_UchetPusto.CheckState = CheckState.Checked
        Check_UchetPusto.Location = New Point(3, 3)
        Check_UchetPusto.Name = "Check_UchetPusto"
        Check_UchetPusto.Size = New Size(173, 17)
        Check_UchetPusto.TabIndex = 85
        Check_UchetPusto.Text = "Учитывать пустые значения"
        Check_UchetPusto.UseVisualStyleBackColor = True
        ' 
        ' Text_PrefList
        ' 
        Text_PrefList.Location = New Point(164, 255)
        Text_PrefList.Name = "Text_PrefList"
        Text_PrefList.Size = New Size(40, 21)
        Text_PrefList.TabIndex = 86
        ' 
        ' Text_SuffList
        ' 
        Text_SuffList.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffList.Location = New Point(260, 255)
        Text_SuffList.Name = "Text_SuffList"
        Text_SuffList.Size = New Size(40, 21)
        Text_SuffList.TabIndex = 87
        ' 
        ' Text_PrefNaimenovanie
        ' 
        Text_PrefNaimenovanie.Location = New Point(164, 276)
        Text_PrefNaimenovanie.Name = "Text_PrefNaimenovanie"
        Text_PrefNaimenovanie.Size = New Size(40, 21)
        Text_PrefNaimenovanie.TabIndex = 88
        ' 
        ' Text_SuffNaimenovanie
        ' 
        Text_SuffNaimenovanie.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffNaimenovanie.Location = New Point(260, 276)
        Text_SuffNaimenovanie.Name = "Text_SuffNaimenovanie"
        Text_SuffNaimenovanie.Size = New Size(40, 21)
        Text_SuffNaimenovanie.TabIndex = 89
        ' 
        ' Text_PrefShifr
        ' 
        Text_PrefShifr.Location = New Point(164, 297)
        Text_PrefShifr.Name = "Text_PrefShifr"
        Text_PrefShifr.Size = New Size(40, 21)
        Text_PrefShifr.TabIndex = 90
        ' 
        ' Text_SuffShifr
        ' 
        Text_SuffShifr.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffShifr.Location = New Point(260, 297)
        Text_SuffShifr.Name = "Text_SuffShifr"
        Text_SuffShifr.Size = New Size(40, 21)
        Text_SuffShifr.TabIndex = 91
        ' 
        ' Text_PrefNomerStranica
        ' 
        Text_PrefNomerStranica.Location = New Point(164, 318)
        Text_PrefNomerStranica.Name = "Text_PrefNomerStranica"
        Text_PrefNomerStranica.Size = New Size(40, 21)
        Text_PrefNomerStranica.TabIndex = 92
        ' 
        ' Text_SuffNomerStranica
        ' 
        Text_SuffNomerStranica.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffNomerStranica.Location = New Point(260, 318)
        Text_SuffNomerStranica.Name = "Text_SuffNomerStranica"
        Text_SuffNomerStranica.Size = New Size(40, 21)
        Text_SuffNomerStranica.TabIndex = 93
        ' 
        ' Text_PrefVsegoListov
        ' 
        Text_PrefVsegoListov.Location = New Point(164, 339)
        Text_PrefVsegoListov.Name = "Text_PrefVsegoListov"
        Text_PrefVsegoListov.Size = New Size(40, 21)
        Text_PrefVsegoListov.TabIndex = 94
        ' 
        ' Text_SuffVsegoListov
        ' 
        Text_SuffVsegoListov.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffVsegoListov.Location = New Point(260, 339)
        Text_SuffVsegoListov.Name = "Text_SuffVsegoListov"
        Text_SuffVsegoListov.Size = New Size(40, 21)
        Text_SuffVsegoListov.TabIndex = 95
        ' 
        ' Text_PrefRevizia
        ' 
        Text_PrefRevizia.Location = New Point(164, 360)
        Text_PrefRevizia.Name = "Text_PrefRevizia"
        Text_PrefRevizia.Size = New Size(40, 21)
        Text_PrefRevizia.TabIndex = 96
        ' 
        ' Text_SuffRevizia
        ' 
        Text_SuffRevizia.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffRevizia.Location = New Point(260, 360)
        Text_SuffRevizia.Name = "Text_SuffRevizia"
        Text_SuffRevizia.Size = New Size(40, 21)
        Text_SuffRevizia.TabIndex = 97
        ' 
        ' Text_PrefIzm
        ' 
        Text_PrefIzm.Location = New Point(164, 381)
        Text_PrefIzm.Name = "Text_PrefIzm"
        Text_PrefIzm.Size = New Size(40, 21)
        Text_PrefIzm.TabIndex = 98
        ' 
        ' Text_SuffIzm
        ' 
        Text_SuffIzm.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_SuffIzm.Location = New Point(260, 381)
        Text_SuffIzm.Name = "Text_SuffIzm"
        Text_SuffIzm.Size = New Size(40, 21)
        Text_SuffIzm.TabIndex = 99
        ' 
        ' TXT_Pref
        ' 
        TXT_Pref.AutoSize = True
        TXT_Pref.Location = New Point(161, 239)
        TXT_Pref.Name = "TXT_Pref"
        TXT_Pref.Size = New Size(34, 13)
        TXT_Pref.TabIndex = 100
        TXT_Pref.Text = "Преф"
        ' 
        ' TXT_Suf
        ' 
        TXT_Suf.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TXT_Suf.AutoSize = True
        TXT_Suf.Location = New Point(265, 239)
        TXT_Suf.Name = "TXT_Suf"
        TXT_Suf.Size = New Size(36, 13)
        TXT_Suf.TabIndex = 101
        TXT_Suf.Text = "Суфф"
        ' 
        ' Check_TitulEsli40Pusto
        ' 
        Check_TitulEsli40Pusto.AutoSize = True
        Check_TitulEsli40Pusto.Location = New Point(6, 531)
        Check_TitulEsli40Pusto.Name = "Check_TitulEsli40Pusto"
        Check_TitulEsli40Pusto.Size = New Size(169, 17)
        Check_TitulEsli40Pusto.TabIndex = 102
        Check_TitulEsli40Pusto.Text = "Вписать Titul если 40 пустой"
        Check_TitulEsli40Pusto.UseVisualStyleBackColor = True
        ' 
        ' TXT_LayerFormat
        ' 
        TXT_LayerFormat.AutoSize = True
        TXT_LayerFormat.Location = New Point(3, 136)
        TXT_LayerFormat.Name = "TXT_LayerFormat"
        TXT_LayerFormat.Size = New Size(101, 13)
        TXT_LayerFormat.TabIndex = 103
        TXT_LayerFormat.Text = "15 - Слой формата"
        ' 
        ' Panel_All
        ' 
        Panel_All.AutoScroll = True
        Panel_All.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Panel_All.BorderStyle = BorderStyle.Fixed3D
        Panel_All.Controls.Add(Check_UchetPusto)
        Panel_All.Controls.Add(Check_TitulEsli40Pusto)
        Panel_All.Controls.Add(Text_SuffList)
        Panel_All.Controls.Add(Check_Translit)
        Panel_All.Controls.Add(Text_PrefList)
        Panel_All.Controls.Add(Check_Suffiks)
        Panel_All.Controls.Add(Text_PrefNaimenovanie)
        Panel_All.Controls.Add(Combo_Translit)
        Panel_All.Controls.Add(TXT_Suf)
        Panel_All.Controls.Add(TXT_Izm)
        Panel_All.Controls.Add(TXT_Pref)
        Panel_All.Controls.Add(Text_Suffiks)
        Panel_All.Controls.Add(Text_SuffNaimenovanie)
        Panel_All.Controls.Add(Combo_FormatIzm)
        Panel_All.Controls.Add(Text_Polzovatel1)
        Panel_All.Controls.Add(Check_Prefiks)
        Panel_All.Controls.Add(TXT_TextPolzovatel1)
        Panel_All.Controls.Add(Text_Prefiks)
        Panel_All.Controls.Add(Text_PrefShifr)
        Panel_All.Controls.Add(TXT_ZamenitNa)
        Panel_All.Controls.Add(Combo_FormatList)
        Panel_All.Controls.Add(Text_Polzovatel2)
        Panel_All.Controls.Add(Combo_FormatNaimenovanie)
        Panel_All.Controls.Add(Text_SuffShifr)
        Panel_All.Controls.Add(Text_ZamenitNa)
        Panel_All.Controls.Add(TXT_TextPolzovatel0)
        Panel_All.Controls.Add(TXT_ZamenitShto)
        Panel_All.Controls.Add(TXT_TextPolzovatel2)
        Panel_All.Controls.Add(TXT_NomerAtribut)
        Panel_All.Controls.Add(Text_PrefNomerStranica)
        Panel_All.Controls.Add(Check_NomerAtributTolkoCifra)
        Panel_All.Controls.Add(Text_SuffNomerStranica)
        Panel_All.Controls.Add(Text_ZamenitShto)
        Panel_All.Controls.Add(Text_Polzovatel0)
        Panel_All.Controls.Add(Check_NameFileTolkoCifra)
        Panel_All.Controls.Add(Text_StartNomer)
        Panel_All.Controls.Add(Check_NameVkladkaTolkoCifra)
        Panel_All.Controls.Add(TXT_NomerFile)
        Panel_All.Controls.Add(TXT_DataTime)
        Panel_All.Controls.Add(Combo_FormatShifr)
        Panel_All.Controls.Add(Text_DataTime)
        Panel_All.Controls.Add(Text_PrefVsegoListov)
        Panel_All.Controls.Add(TXT_NameFile)
        Panel_All.Controls.Add(TXT_LayerFormat)
        Panel_All.Controls.Add(TXT_NomerStranica)
        Panel_All.Controls.Add(TXT_List)
        Panel_All.Controls.Add(TXT_NameVkladka)
        Panel_All.Controls.Add(Text_SuffVsegoListov)
        Panel_All.Controls.Add(TXT_Format)
        Panel_All.Controls.Add(Combo_FormatNomerStranica)
        Panel_All.Controls.Add(TXT_Revizia)
        Panel_All.Controls.Add(TXT_StilPrint)
        Panel_All.Controls.Add(TXT_VsegoListov)
        Panel_All.Controls.Add(Text_PrefRevizia)
        Panel_All.Controls.Add(Combo_FormatRevizia)
        Panel_All.Controls.Add(Text_SuffRevizia)
        Panel_All.Controls.Add(Text_SuffIzm)
        Panel_All.Controls.Add(TXT_Naimenovanie)
        Panel_All.Controls.Add(Text_PrefIzm)
        Panel_All.Controls.Add(Combo_FormatVsegoListov)
        Panel_All.Controls.Add(TXT_Shifr)
        Panel_All.Controls.Add(TXT_ListFormat)
        Panel_All.Dock = DockStyle.Fill
        Panel_All.Location = New Point(0, 0)
        Panel_All.Name = "Panel_All"
        Panel_All.Size = New Size(310, 657)
        Panel_All.TabIndex = 104
        ' 
        ' ZNomerName
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        Controls.Add(Panel_All)
        Font = New Font("Tahoma", 8.25F)
        Name = "ZNomerName"
        Size = New Size(310, 657)
        Panel_All.ResumeLayout(False)
        Panel_All.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Combo_FormatList As ComboBox
    Friend WithEvents TXT_ZamenitShto As Label
    Public WithEvents TXT_NomerStranica As Label
    Public WithEvents TXT_List As Label
    Public WithEvents TXT_Shifr As Label
    Public WithEvents TXT_Naimenovanie As Label
    Public WithEvents TXT_TextPolzovatel2 As Label
    Public WithEvents TXT_TextPolzovatel1 As Label
    Public WithEvents TXT_TextPolzovatel0 As Label
    Public WithEvents TXT_NomerFile As Label
    Public WithEvents TXT_StilPrint As Label
    Public WithEvents TXT_Format As Label
    Public WithEvents TXT_ListFormat As Label
    Public WithEvents TXT_NomerAtribut As Label
    Public WithEvents TXT_NameVkladka As Label
    Public WithEvents TXT_NameFile As Label
    Public WithEvents TXT_VsegoListov As Label
    Public WithEvents TXT_Revizia As Label
    Friend WithEvents Combo_FormatShifr As ComboBox
    Friend WithEvents Combo_FormatNomerStranica As ComboBox
    Friend WithEvents Combo_FormatVsegoListov As ComboBox
    Friend WithEvents Combo_FormatRevizia As ComboBox
    Friend WithEvents TXT_ZamenitNa As Label
    Public WithEvents TXT_DataTime As Label
    Friend WithEvents Check_NomerAtributTolkoCifra As CheckBox
    Friend WithEvents Check_NameVkladkaTolkoCifra As CheckBox
    Friend WithEvents Combo_FormatNaimenovanie As ComboBox
    Friend WithEvents Combo_Translit As ComboBox
    Friend WithEvents Combo_FormatIzm As ComboBox
    Public WithEvents TXT_Izm As Label
    Friend WithEvents Check_UchetPusto As CheckBox
    Friend WithEvents Text_PrefList As TextBox
    Friend WithEvents Text_SuffList As TextBox
    Friend WithEvents Text_PrefNaimenovanie As TextBox
    Friend WithEvents Text_SuffNaimenovanie As TextBox
    Friend WithEvents Text_PrefShifr As TextBox
    Friend WithEvents Text_SuffShifr As TextBox
    Friend WithEvents Text_PrefNomerStranica As TextBox
    Friend WithEvents Text_SuffNomerStranica As TextBox
    Friend WithEvents Text_PrefVsegoListov As TextBox
    Friend WithEvents Text_SuffVsegoListov As TextBox
    Friend WithEvents Text_PrefRevizia As TextBox
    Friend WithEvents Text_SuffRevizia As TextBox
    Friend WithEvents Text_PrefIzm As TextBox
    Friend WithEvents Text_SuffIzm As TextBox
    Friend WithEvents TXT_Pref As Label
    Friend WithEvents TXT_Suf As Label
    Friend WithEvents Check_TitulEsli40Pusto As CheckBox
    Friend WithEvents TXT_LayerFormat As Label
    Friend WithEvents Text_ZamenitNa As TextBox
    Friend WithEvents Text_ZamenitShto As TextBox
    Friend WithEvents Text_Polzovatel1 As TextBox
    Friend WithEvents Text_Polzovatel2 As TextBox
    Friend WithEvents Text_Polzovatel0 As TextBox
    Friend WithEvents Check_Translit As CheckBox
    Friend WithEvents Text_StartNomer As TextBox
    Friend WithEvents Text_DataTime As TextBox
    Friend WithEvents Text_Suffiks As TextBox
    Friend WithEvents Check_Prefiks As CheckBox
    Friend WithEvents Text_Prefiks As TextBox
    Friend WithEvents Check_Suffiks As CheckBox
    Friend WithEvents Check_NameFileTolkoCifra As CheckBox
    Friend WithEvents Panel_All As Panel
End Class
