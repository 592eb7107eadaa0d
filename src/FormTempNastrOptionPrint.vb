' Print-option settings form that mirrors the stored ParamFormNastrOptionPrint parameters in its
' controls. The constructor builds the controls, raises the ready flag and applies the active
' language. Each time the form is shown, the language is applied again and the stored values are
' copied into the controls. The master checkbox enables or disables six dependent options. Default
' resets the parameters and the form, and Save writes the profile. Every handler uses On Error
' Resume Next, so a failing step is skipped silently.
Imports jalrorio.torvolio

Partial Public Class FormTempNastrOptionPrint
    ''' <summary>
    ''' Stays False while InitializeComponent assigns designer values, so CheckedChanged ignores
    ''' those early events.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False   'True После полной загрузки формы 

    Public Sub New()
        On Error Resume Next
        '*************************************
        InitializeComponent()
        ' Set only after InitializeComponent, so any later change to the master checkbox,
        ' including one made while loading parameters, updates the dependent options.
        UserFormInitialize = True
        '*************************************
        FormTempNastrOptionPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next
        '*************************************

        '*************************************
    End Sub

    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        '****************************************

        FormControl.SetDoubleBuffering(Me)
        ' Places the form at the top-left corner every time it loads.
        Me.Location = New Point(0, 0)
        SubStartForm()

        '****************************************
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        On Error Resume Next


        '*******************************************************************
        If sender.Visible = False Then
            Exit Sub
        End If
        '***************************
        FormTempNastrOptionPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
        '**************************************
        ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrOptionPrint)(ModulParamControlsForm.ParamFormNastrOptionPrint, Me)
        '*******************************************************************
    End Sub
    '****************************************
    Private Sub TextCifraPusto_Leave(sender As Object, e As System.EventArgs) Handles Text_RamkaPrirachenie.Leave
        On Error Resume Next
        ' A cleared box becomes "0" on leaving it, so the field never stays blank.
        If sender.text = "" Then sender.text = "0"  'если в текстовом окне пыло ничего , то оно будет равно 0
    End Sub
    '****************************************
    Private Sub Check_VipolnitOptionPrint_CheckedChanged(sender As Object, e As System.EventArgs) Handles Check_VipolnitOptionPrint.CheckedChanged
        On Error Resume Next
        If UserFormInitialize = False Then Exit Sub
        '***********************************
        If Check_VipolnitOptionPrint.Checked = True Then
            Check_VesLinii.Enabled = True
            Check_StilPrint.Enabled = True
            Check_SkriObjectList.Enabled = True
            Check_ObjectListaPoslednimi.Enabled = True
            Check_MashtabirovatVesLinii.Enabled = True
            Check_PrintGranicaViewport.Enabled = True
        Else
            Check_VesLinii.Enabled = False
            Check_StilPrint.Enabled = False
            Check_SkriObjectList.Enabled = False
            Check_ObjectListaPoslednimi.Enabled = False
            Check_MashtabirovatVesLinii.Enabled = False
            Check_PrintGranicaViewport.Enabled = False
        End If
    End Sub
    '**************************************************
    'установить все значения по умолчанию
    Private Sub Button_Default_Click(sender As Object, e As System.EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets both the stored parameter object and the controls before the confirmation
        ' message.
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrOptionPrint)(ModulParamControlsForm.ParamFormNastrOptionPrint, Me)
        '*********************************
        MessageModul.MessageSetingsDefault()
    End Sub
    '********************************************************************************
    'Соxранить Данные
    Private Sub Button_Save_Click(sender As Object, e As System.EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The saved message appears only when SaveFormProfil returns True; on False or an error
        ' nothing is shown.
        If ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormNastrOptionPrint, Me) = True Then
            MessageModul.MessageSetingsSave()
        End If
    End Sub

End Class
