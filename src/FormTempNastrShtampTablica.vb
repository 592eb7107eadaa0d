Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormTempNastrShtampTablica
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms

    Friend WithEvents Check_VsegoListovUser2 As CheckBox
    Friend WithEvents Check_NaimenovanieUser2 As CheckBox
    ''' <summary>
    ''' Each field in the group uses three controls: a check box and an X and a Y text box. The
    ''' names share the field stem and end in the group suffix, for example Check_ShifrUser1 with
    ''' Text_ShifrXUser1 and Text_ShifrYUser1.
    ''' </summary>
    Friend WithEvents Group_User1 As GroupBox
    ''' <summary>
    ''' None of the User1 text boxes appear in the Leave or KeyPress handler lists below. An emptied
    ''' User1 box therefore keeps its blank value, and typed characters are not filtered.
    ''' </summary>
    Friend WithEvents Text_ReviziaYUser1 As TextBox
    Friend WithEvents Text_ReviziaXUser1 As TextBox
    Friend WithEvents Check_ReviziaUser1 As CheckBox
    Friend WithEvents Text_NomerStraniciYUser1 As TextBox
    Friend WithEvents Text_NomerStraniciXUser1 As TextBox
    Friend WithEvents Check_NomerStraniciUser1 As CheckBox
    Friend WithEvents TXT_User1X As Label
    Friend WithEvents TXT_User1Y As Label
    Friend WithEvents Text_NaimenovanieYUser1 As TextBox
    Friend WithEvents Text_NaimenovanieXUser1 As TextBox
    Friend WithEvents Text_ShifrYUser1 As TextBox
    Friend WithEvents Text_ShifrXUser1 As TextBox
    Friend WithEvents Text_VsegoListovYUser1 As TextBox
    Friend WithEvents Text_VsegoListovXUser1 As TextBox
    Friend WithEvents Text_NomerListaYUser1 As TextBox
    Friend WithEvents Text_NomerListaXUser1 As TextBox
    Friend WithEvents Check_ShifrUser1 As CheckBox
    Friend WithEvents Check_NomerListaUser1 As CheckBox
    Friend WithEvents Check_VsegoListovUser1 As CheckBox
    Friend WithEvents Check_NaimenovanieUser1 As CheckBox
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_NuznoUkazatSelect As Label
    ''' <summary>
    ''' The change-mark (Izm) controls for all six groups are declared together here, not inside
    ''' each group's block. Look them up by group suffix rather than by position in this list.
    ''' </summary>
    Friend WithEvents Text_IzmYTitul As TextBox
    ''' <summary>
    ''' The Izm text boxes of every group are also left out of both handler lists. They get neither
    ''' the digit filter nor the empty-to-zero replacement.
    ''' </summary>
    Friend WithEvents Text_IzmXTitul As TextBox
    Friend WithEvents Check_IzmTitul As CheckBox
    Friend WithEvents Text_IzmYUser2 As TextBox
    Friend WithEvents Text_IzmXUser2 As TextBox
    Friend WithEvents Check_IzmUser2 As CheckBox
    Friend WithEvents Text_IzmYForm3 As TextBox
    Friend WithEvents Text_IzmXForm3 As TextBox
    Friend WithEvents Check_IzmForm3 As CheckBox
    Friend WithEvents Text_IzmYForm5 As TextBox
    Friend WithEvents Text_IzmXForm5 As TextBox
    Friend WithEvents Check_IzmForm5 As CheckBox
    Friend WithEvents Text_IzmYForm6 As TextBox
    Friend WithEvents Text_IzmXForm6 As TextBox
    Friend WithEvents Check_IzmForm6 As CheckBox
    Friend WithEvents Text_IzmYUser1 As TextBox
    Friend WithEvents Text_IzmXUser1 As TextBox
    Friend WithEvents Check_IzmUser1 As CheckBox
    Friend WithEvents TXT_Profil As Label

#Region "Фоновые переменные"
    ''' <summary>
    ''' Переменная, чтобы инициализировали функции, но не обновляли шаблон или БД
    ''' </summary>
    ''' <remarks></remarks>
    Dim UserFormInitialize As Boolean
#End Region

    ''' <summary>
    ''' Controls are created first, then the flag is set, then the captions are translated.
    ''' ApplyLanguage works on this form instance, so it has to run after InitializeComponent has
    ''' built the controls it relabels.
    ''' </summary>
    Public Sub New()
        ' If an error occurs here, execution moves on to the next statement. A failure inside
        ' InitializeComponent therefore does not stop the flag from being set or the language from
        ' being applied.
        On Error Resume Next
        InitializeComponent()

        ' The constructor sets this flag to True, and no code in this file sets it back to False.
        UserFormInitialize = True

        FormTempNastrShtampTablicaLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Location is reassigned on every Load, so a position set before Load is replaced.
        On Error Resume Next
        ' Pinned to the top-left corner of the settings panel on load.
        Location = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Only an exactly empty box is replaced with "0", so a cleared cell number is never saved
    ''' blank.
    ''' </summary>
    Private Sub TextCifraPusto_Leave(sender As Object, e As EventArgs) Handles Text_ShifrXTitul.Leave, Text_ShifrYTitul.Leave, Text_NomerListaXTitul.Leave, Text_NomerListaYTitul.Leave,
         Text_VsegoListovXTitul.Leave, Text_VsegoListovYTitul.Leave, Text_NaimenovanieXTitul.Leave, Text_NaimenovanieYTitul.Leave,
         Text_NomerStraniciXTitul.Leave, Text_NomerStraniciYTitul.Leave, Text_ReviziaXTitul.Leave, Text_ReviziaYTitul.Leave,
         Text_ShifrXForm3.Leave, Text_ShifrYForm3.Leave, Text_NomerListaXForm3.Leave, Text_NomerListaYForm3.Leave,
         Text_VsegoListovXForm3.Leave, Text_VsegoListovYForm3.Leave, Text_NaimenovanieXForm3.Leave, Text_NaimenovanieYForm3.Leave,
         Text_NomerStraniciXForm3.Leave, Text_NomerStraniciYForm3.Leave, Text_ReviziaXForm3.Leave, Text_ReviziaYForm3.Leave,
         Text_ShifrXForm5.Leave, Text_ShifrYForm5.Leave, Text_NomerListaXForm5.Leave, Text_NomerListaYForm5.Leave,
         Text_VsegoListovXForm5.Leave, Text_VsegoListovYForm5.Leave, Text_NaimenovanieXForm5.Leave, Text_NaimenovanieYForm5.Leave,
         Text_NomerStraniciXForm5.Leave, Text_NomerStraniciYForm5.Leave, Text_ReviziaXForm5.Leave, Text_ReviziaYForm5.Leave,
         Text_ShifrXForm6.Leave, Text_ShifrYForm6.Leave, Text_NomerListaXForm6.Leave, Text_NomerListaYForm6.Leave,
         Text_VsegoListovXForm6.Leave, Text_VsegoListovYForm6.Leave, Text_NaimenovanieXForm6.Leave, Text_NaimenovanieYForm6.Leave,
         Text_NomerStraniciXForm6.Leave, Text_NomerStraniciYForm6.Leave, Text_ReviziaXForm6.Leave, Text_ReviziaYForm6.Leave,
         Text_ShifrXUser2.Leave, Text_ShifrYUser2.Leave, Text_NomerListaXUser2.Leave, Text_NomerListaYUser2.Leave,
         Text_VsegoListovXUser2.Leave, Text_VsegoListovYUser2.Leave, Text_NaimenovanieXUser2.Leave, Text_NaimenovanieYUser2.Leave,
         Text_NomerStraniciXUser2.Leave, Text_NomerStraniciYUser2.Leave, Text_ReviziaXUser2.Leave, Text_ReviziaYUser2.Leave
        ' The handler runs for the Titul, Form3, Form5, Form6 and User2 X/Y boxes. It reads sender
        ' through late binding, because sender is typed as Object.
        On Error Resume Next
        ' The test is for an exactly empty string. If the user deletes "12" and tabs away, the box
        ' becomes "0". A box holding a single space is left as it is.
        If sender.text = "" Then
            sender.text = "0"
        End If
    End Sub
    ''' <summary>
    ''' The boxes hold table cell numbers, so only digits are let through.
    ''' </summary>
    Private Sub ProverkaAutoTolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_ShifrXTitul.KeyPress, Text_ShifrYTitul.KeyPress, Text_NomerListaXTitul.KeyPress, Text_NomerListaYTitul.KeyPress,
         Text_VsegoListovXTitul.KeyPress, Text_VsegoListovYTitul.KeyPress, Text_NaimenovanieXTitul.KeyPress, Text_NaimenovanieYTitul.KeyPress,
         Text_NomerStraniciXTitul.KeyPress, Text_NomerStraniciYTitul.KeyPress, Text_ReviziaXTitul.KeyPress, Text_ReviziaYTitul.KeyPress,
         Text_ShifrXForm3.KeyPress, Text_ShifrYForm3.KeyPress, Text_NomerListaXForm3.KeyPress, Text_NomerListaYForm3.KeyPress,
         Text_VsegoListovXForm3.KeyPress, Text_VsegoListovYForm3.KeyPress, Text_NaimenovanieXForm3.KeyPress, Text_NaimenovanieYForm3.KeyPress,
         Text_NomerStraniciXForm3.KeyPress, Text_NomerStraniciYForm3.KeyPress, Text_ReviziaXForm3.KeyPress, Text_ReviziaYForm3.KeyPress,
         Text_ShifrXForm5.KeyPress, Text_ShifrYForm5.KeyPress, Text_NomerListaXForm5.KeyPress, Text_NomerListaYForm5.KeyPress,
         Text_VsegoListovXForm5.KeyPress, Text_VsegoListovYForm5.KeyPress, Text_NaimenovanieXForm5.KeyPress, Text_NaimenovanieYForm5.KeyPress,
         Text_NomerStraniciXForm5.KeyPress, Text_NomerStraniciYForm5.KeyPress, Text_ReviziaXForm5.KeyPress, Text_ReviziaYForm5.KeyPress,
         Text_ShifrXForm6.KeyPress, Text_ShifrYForm6.KeyPress, Text_NomerListaXForm6.KeyPress, Text_NomerListaYForm6.KeyPress,
         Text_VsegoListovXForm6.KeyPress, Text_VsegoListovYForm6.KeyPress, Text_NaimenovanieXForm6.KeyPress, Text_NaimenovanieYForm6.KeyPress,
         Text_NomerStraniciXForm6.KeyPress, Text_NomerStraniciYForm6.KeyPress, Text_ReviziaXForm6.KeyPress, Text_ReviziaYForm6.KeyPress

        ' This KeyPress list covers only the Titul, Form3, Form5 and Form6 boxes. The User2 boxes
        ' receive the empty-to-zero handling on Leave, but they are not wired here.
        On Error Resume Next
        ' Which keys get through is decided entirely by AutoTolkoCifra. This handler only passes
        ' it the event args, which is where a key press can be suppressed before the character
        ' reaches the box.
        torvolio.API.AutoTolkoCifra(e)
    End Sub
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        ' Under Resume Next, an error inside the reset does not stop the following call from
        ' running.
        On Error Resume Next
        ' Resets both the stored parameters and the controls. The message that follows is always
        ' shown.
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrShtampTablica)(ParamFormNastrShtampTablica, Me)
        MessageModul.MessageSetingsDefault()
    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ' Errors inside the comparison are skipped by Resume Next. In that case the If condition
        ' is treated as true, so the saved message can still appear.
        On Error Resume Next
        ' The saved message appears only when SaveFormProfil returns True. On failure nothing is
        ' shown.
        If ModulProfilINI.SaveFormProfil(ParamFormNastrShtampTablica, Me) = True Then MessageModul.MessageSetingsSave()
    End Sub

End Class
