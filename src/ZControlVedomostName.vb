Public Class ZControlVedomostName
    '----------Переменные для элементов формы----------
    '------Переменные объекта
    Private VisiblePanel As Boolean = False        'Изначально панель скрыта

    ''' <summary>
    ''' Any error in setup or in applying the language is skipped, and the constructor carries on.
    ''' </summary>
    Sub New()
        ' Этот вызов является обязательным для конструктора.
        On Error Resume Next
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        Call ZControlVedomostNameLang.ApplyLanguage(Me, ModulLang.ActivLang)   'Перевести форму на выбранный пользователем язык

        '------Устанавливаем параметры изначально
        Panel_All.Visible = VisiblePanel                        'Спрятать/показать панель
        ' The start state matches the collapsed look: caption only, no exit button or separators.
        Menu_Collaps.Visible = False                            'Спрятать кнопку выхода
        Menu_VerhSeparator1.Visible = False                     'Спрятать левую разделительную черту
        Menu_VerhSeparator2.Visible = False                     'Спрятать правую разделительную черту

    End Sub

    'Возвращаем состояние панели расскрыта/скрыта
    Public Property PanelVisible() As Boolean
        Get
            Return VisiblePanel
        End Get
        Set(ByVal value As Boolean)
            ' Only hiding is applied here. Setting True just stores the flag, and the panel stays
            ' hidden until Menu_Activ is clicked. The menu clicks do not update this field, so it
            ' can differ from Panel_All.Visible.
            VisiblePanel = value                            'Устанавливаем состояние панели расскрыта/скрыта
            If value = False Then                           'Если нужно спрятать
                Panel_All.Visible = False                   'Спрятать панель
                Menu_Collaps.Visible = False                'Спрятать кнопку выхода
                Menu_VerhSeparator1.Visible = False         'Спрятать левую разделительную черту
                Menu_VerhSeparator2.Visible = False         'Спрятать правую разделительную черту
            End If
        End Set
    End Property

    '--------------СОБЫТИЕ: Если панель свернута развернута--------------
    Private Sub Panel_All_VisibleChanged(sender As Object, e As System.EventArgs) Handles Panel_All.VisibleChanged
        ' Visible reads False while any parent is hidden, so the caption colour also resets when
        ' the whole control is hidden.
        On Error Resume Next
        'Если панель показана, то изменяем текст на кнопке на синий
        If Panel_All.Visible = True Then Menu_Activ.ForeColor = Color.Blue Else Menu_Activ.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
    End Sub

    '---ПАПКА: Присоединяет определённые события к контролам формы----
    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    'ОБЁРТКА ДЛЯ СОБЫТИЙ------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    '------Form
    'Такое событие начинается при запуске программы
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        Menu_Verh.Renderer = New ToolStripRender()           'Удаляет рамку у меню (лента только кнопок)
        Call Me.SubStartForm()
    End Sub
    'Такое событие при изменении размера формы мозгом
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    '-----Menu_Activ------ Если нажали на меню кнопку
    Private Sub Menu_Activ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Activ.Click, Button_Image.Click
        On Error Resume Next
        ' This check must run before the panel is shown. Afterwards Visible is always True and the
        ' other panels would never be collapsed.
        If Panel_All.Visible = False Then Call CollapseAll(Me.ParentForm, Me)       'Если панель была скрыта, то скрываем все остальные панели этого раздела программы, а текущую оставляем. Чтобы на экране была только одна панель на раздел.
        Panel_All.Visible = True                'Поменялись местами. Показываем нужную стоварную таблицу
        Menu_Activ.Image = Nothing              'Удаляем картинку у кнопки Название произведения или текст выделенного объекта
        Menu_Collaps.Visible = True             'Показать кнопку свернуть
        Menu_VerhSeparator1.Visible = True      'Показать левую разделительную черту
        Menu_VerhSeparator2.Visible = True      'Показать правую разделительную черту
    End Sub
    'Если нажали на кнопку выхода
    Public Sub Menu_Collaps_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_Collaps.Click
        On Error Resume Next
        Panel_All.Visible = False               'Скрываем панель
        ' Button_Image stays hidden and only keeps the picture restored to the caption when the
        ' panel is collapsed.
        Menu_Activ.Image = Button_Image.Image  'Добавляем картинку у кнопки Название произведения или текст выделенного объекта
        Menu_Collaps.Visible = False            'Спрятать кнопку свернуть
        Menu_VerhSeparator1.Visible = False     'Спрятать левую разделительную черту
        Menu_VerhSeparator2.Visible = False     'Спрятать правую разделительную черту
    End Sub

    '-----Combo_NazvanieTextStyle------ Запрет спец знаков в стиле текста
    Private Sub Combo_NazvanieTextStyle_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Combo_NazvanieTextStyle.KeyPress
        ' Only typed keys are filtered. A pasted style name does not pass through here.
        On Error Resume Next
        'Запрещаем спец знаки в имени стиля текста
        Call torvolio.API.AutoZapretCpecSimvolNameCAD(e)
    End Sub

    '-----Button_UpdateTextStyle------Обновить все стили текста
    Private Sub Button_UpdateTextStyle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_NazvanieUpdateTextStyle.Click
        On Error Resume Next
        ' When this returns False, the combo keeps its current items and text.
        If GetCADPodklusen(True) = False Then Exit Sub    'Проверка подключения к приложению
        Call GetTextStylesToCombo(Combo_NazvanieTextStyle, "Vedomost")    'Получаем список стилей текста для выбранного приложения
    End Sub

    '-----------------Обновить для Combo_NazvanieTextFont-----------------
    Private Sub Button_UpdateTextFont_Click(sender As Object, e As System.EventArgs) Handles Button_NazvanieUpdateTextFont.Click
        On Error Resume Next
        If GetCADPodklusen(True) = False Then Exit Sub    'Проверка подключения к приложению
        Call GetTextFontToCombo(Combo_NazvanieTextFont)
    End Sub

    '------------------Проверка TextBox на вставку только цифр трёхзначных---------------
    Private Sub ProverkaTolkoCifraOdinZapitai_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Text_NazvanieVisotaStrok.KeyPress, Text_NazvanieVisotaText.KeyPress, Text_NazvanieStepenSzatia.KeyPress, Text_NazvanieUgolNaklon.KeyPress
        ' One handler serves all four numeric boxes, so any change to it affects row height, text
        ' height, angle and compression alike. KeyPress does not fire on paste, so pasted text
        ' bypasses this filter.
        On Error Resume Next
        Call torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

    '---КЛАСС наследуемый, чтобы не было рамки у toolstrip----
    Private Class ToolStripRender
        Inherits ToolStripProfessionalRenderer
        ''' <summary>
        ''' Every strip passes this type test, so the base border is never drawn for a strip that
        ''' uses this renderer.
        ''' </summary>
        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
            If Not (TypeOf (e.ToolStrip) Is ToolStrip) Then
                MyBase.OnRenderToolStripBorder(e)     'Не дорисовываем рамку у toolstrip
            End If
        End Sub
    End Class
End Class
