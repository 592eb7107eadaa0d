' Moves settings between an INI file, a typed settings object and the controls of a form. The
' settings class T exposes its settings as public properties holding ControlValue instances, each
' pairing a value with the name of the control that shows it. Every routine here reflects over
' those properties and treats any property value with public Value and ControlName fields as one
' setting. Loading fills the object from the file, pushing copies it into controls, reading copies
' the controls back, and saving writes it to the file. Reset restores the defaults that T's
' constructor creates.
Imports System.ComponentModel
Imports System.Reflection
Imports System.IO

''' <summary>
''' One setting: its current value plus the Name of its control, which is also the source of its INI
''' key.
''' </summary>
Public Class ControlValue(Of T)
    Public Value As T
    Public ControlName As String
    Public Sub New(ByVal Value As T, ByVal ControlName As String)
        Me.Value = Value
        Me.ControlName = ControlName
    End Sub
End Class

''' <summary>
''' Bundles the settings object with where it is stored. When the full path is built, Profil picks
''' ModulProfil.PathFolderProfil rather than PutPapkaSaveOpenINI as the folder. The first
''' constructor starts from a new T, that is, from its defaults.
''' </summary>
Public Class SettingsContainer(Of T As New)
    Public Settings As T
    Public IniFileName As String
    Public Section As String
    Public Profil As Boolean
    Public Sub New(ByVal IniFileName As String, ByVal Section As String, ByVal Profil As Boolean)
        Me.Settings = New T()
        Me.IniFileName = IniFileName
        Me.Section = Section
        Me.Profil = Profil
    End Sub

    Public Sub New(ByVal Settings As T, ByVal IniFileName As String, ByVal Section As String, ByVal Profil As Boolean)
        Me.Settings = Settings
        Me.IniFileName = IniFileName
        Me.Section = Section
        Me.Profil = Profil
    End Sub
End Class

Module ModulParamControls

    ''' <summary>
    ''' Each setting's key is its control name without underscores, so control "chk_Auto_Save" reads
    ''' key "chkAutoSave". An empty or absent entry is skipped and keeps its default.
    ''' </summary>
    Public Sub SetINIToParamNastr(Of T As New)(ByVal Container As SettingsContainer(Of T))
        On Error Resume Next

        Dim NazvanieFileINI As String = Container.IniFileName
        Dim NazvanieRazdela As String = Container.Section
        Dim Profil As Boolean = Container.Profil
        Dim PolnNazvanieFileINI As String
        If Profil Then
            PolnNazvanieFileINI = IO.Path.Combine(ModulProfil.PathFolderProfil, NazvanieFileINI)
        Else
            PolnNazvanieFileINI = IO.Path.Combine(CStr(PutPapkaSaveOpenINI), NazvanieFileINI)
        End If

        ' The settings are replaced before the file check, so calling this when no file exists
        ' still resets them to T's defaults. Properties that T leaves as Nothing are skipped
        ' below, so T must create its ControlValue instances itself.
        Container.Settings = New T()
        Dim Obj As Object = Container.Settings

        Dim FileExists = torvolio.Unicode.UnicodeNaitiFail(PolnNazvanieFileINI)
        If Not FileExists Then Exit Sub

        Dim Properties As PropertyInfo() = Obj.GetType().GetProperties()
        For Each Prop As PropertyInfo In Properties
            Dim ControlValueObject = Prop.GetValue(Obj)
            If ControlValueObject Is Nothing Then Continue For

            Dim ControlValueType As Type = ControlValueObject.GetType()
            Dim ValueField As FieldInfo = ControlValueType.GetField("Value")
            Dim ControlNameField As FieldInfo = ControlValueType.GetField("ControlName")
            If ValueField Is Nothing OrElse ControlNameField Is Nothing Then Continue For

            Dim ControlName As String = ControlNameField.GetValue(ControlValueObject).ToString()
            Dim NameINI As String = ControlName.Replace("_", "")

            Dim value = torvolio.INI.IniGetString(PolnNazvanieFileINI, NazvanieRazdela, NameINI, Nothing)
            If String.IsNullOrEmpty(value) Then Continue For

            ' The conversion is chosen by the runtime type of the current default value. Only
            ' Boolean, String, Integer, Double, Decimal and DateTime settings are read; any other
            ' type keeps its default. Parsing uses the current culture, matching the ToString text
            ' written when saving.
            Dim valueType = ValueField.GetValue(ControlValueObject).GetType()
            If valueType Is GetType(Boolean) Then
                Dim boolValue As Boolean = False
                ' A failed TryParse still sets its out value to the type's default (False, 0 or
                ' DateTime.MinValue), and that is stored; for example, "yes" for a Boolean loads
                ' as False.
                Boolean.TryParse(value, boolValue)
                ValueField.SetValue(ControlValueObject, boolValue)
            ElseIf valueType Is GetType(String) Then
                ValueField.SetValue(ControlValueObject, value)
            ElseIf valueType Is GetType(Integer) Then
                Dim intValue As Integer = 0
                Integer.TryParse(value, intValue)
                ValueField.SetValue(ControlValueObject, intValue)
            ElseIf valueType Is GetType(Double) Then
                Dim dblValue As Double = 0
                Double.TryParse(value, dblValue)
                ValueField.SetValue(ControlValueObject, dblValue)
            ElseIf valueType Is GetType(Decimal) Then
                Dim decValue As Decimal = 0
                Decimal.TryParse(value, decValue)
                ValueField.SetValue(ControlValueObject, decValue)
            ElseIf valueType Is GetType(DateTime) Then
                Dim dateValue As DateTime = DateTime.Now
                DateTime.TryParse(value, dateValue)
                ValueField.SetValue(ControlValueObject, dateValue)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes every setting under the same underscore-free keys the loader reads, creating the file
    ''' first when it is not found. Values are stored as their ToString text, so a Double 1.5 is
    ''' written as "1,5" under a culture with a comma decimal separator.
    ''' </summary>
    Public Sub SaveParamNastrToINI(Of T As New)(ByVal Container As SettingsContainer(Of T))
        On Error Resume Next

        Dim Obj As Object = Container.Settings
        Dim NazvanieFileINI As String = Container.IniFileName
        Dim NazvanieRazdela As String = Container.Section
        Dim Profil As Boolean = Container.Profil
        Dim PolnNazvanieFileINI As String
        If Profil Then
            PolnNazvanieFileINI = IO.Path.Combine(ModulProfil.PathFolderProfil, NazvanieFileINI)
        Else
            PolnNazvanieFileINI = IO.Path.Combine(CStr(PutPapkaSaveOpenINI), NazvanieFileINI)
        End If

        Dim fileExists = torvolio.Unicode.UnicodeNaitiFail(PolnNazvanieFileINI)
        If Not fileExists Then
            torvolio.Unicode.UnicodeSozdatFile(PolnNazvanieFileINI)
        End If

        Dim Properties As PropertyInfo() = Obj.GetType().GetProperties()
        For Each Prop As PropertyInfo In Properties
            Dim ControlValueObject = Prop.GetValue(Obj)
            If ControlValueObject Is Nothing Then Continue For

            Dim ControlValueType As Type = ControlValueObject.GetType()
            Dim ValueField As FieldInfo = ControlValueType.GetField("Value")
            Dim ControlNameField As FieldInfo = ControlValueType.GetField("ControlName")
            If ValueField Is Nothing OrElse ControlNameField Is Nothing Then Continue For

            Dim Value = ValueField.GetValue(ControlValueObject)
            Dim ControlName As String = ControlNameField.GetValue(ControlValueObject).ToString()
            Dim NameINI As String = ControlName.Replace("_", "")
            torvolio.INI.IniSetString(PolnNazvanieFileINI, NazvanieRazdela, NameINI, Value.ToString, True)
        Next
    End Sub

    ''' <summary>
    ''' Copies each setting into the control of the same name found anywhere under TargetForm.
    ''' Settings with no matching control, or whose control type is not listed, are left alone.
    ''' </summary>
    Public Sub SetParamNastrToFormControls(Of T As New)(ByVal Container As SettingsContainer(Of T), TargetForm As Control)
        On Error Resume Next

        If TargetForm Is Nothing Then Exit Sub

        Dim Obj As Object = Container.Settings

        Dim Properties As PropertyInfo() = Obj.GetType().GetProperties()
        For Each Prop As PropertyInfo In Properties
            Dim ControlValueObject = Prop.GetValue(Obj)
            If ControlValueObject Is Nothing Then Continue For

            Dim ControlValueType As Type = ControlValueObject.GetType()
            Dim ValueField As FieldInfo = ControlValueType.GetField("Value")
            Dim ControlNameField As FieldInfo = ControlValueType.GetField("ControlName")
            If ValueField Is Nothing OrElse ControlNameField Is Nothing Then Continue For

            Dim ControlName As String = ControlNameField.GetValue(ControlValueObject).ToString()
            Dim Value = ValueField.GetValue(ControlValueObject)

            Dim FormControl As Control = FindControl(TargetForm, ControlName)
            If FormControl Is Nothing Then Continue For

            ' Values are converted with CBool, CDec, CDate and CInt, so a stored value must be
            ' convertible to what the control accepts. NumericUpDown and TrackBar reject values
            ' outside their Minimum and Maximum; the error then skips only that control, and the
            ' loop goes on.
            If TypeOf (FormControl) Is CheckBox Then
                DirectCast(FormControl, CheckBox).Checked = CBool(Value)
            ElseIf TypeOf (FormControl) Is RadioButton Then
                DirectCast(FormControl, RadioButton).Checked = CBool(Value)
            ElseIf TypeOf (FormControl) Is TextBox Then
                DirectCast(FormControl, TextBox).Text = Value.ToString()
            ElseIf TypeOf (FormControl) Is ComboBox Then
                DirectCast(FormControl, ComboBox).Text = Value.ToString()
            ElseIf TypeOf (FormControl) Is NumericUpDown Then
                DirectCast(FormControl, NumericUpDown).Value = CDec(Value)
            ElseIf TypeOf (FormControl) Is DateTimePicker Then
                DirectCast(FormControl, DateTimePicker).Value = CDate(Value)
            ElseIf TypeOf (FormControl) Is ListBox Then
                ' Setting a ListBox's Text selects the item with that text, if one exists.
                DirectCast(FormControl, ListBox).Text = Value.ToString()
            ElseIf TypeOf (FormControl) Is TrackBar Then
                DirectCast(FormControl, TrackBar).Value = CInt(Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies control states back into the settings. The field type must match what the control
    ''' gives: Boolean for check and radio buttons, String for list boxes, Decimal for NumericUpDown,
    ''' DateTime for DateTimePicker and Integer for TrackBar; a TextBox's or ComboBox's text is
    ''' converted to the field's type. Otherwise SetValue throws, and the setting keeps its old value.
    ''' </summary>
    Public Sub SetFormControlsToNastr(Of T As New)(ByVal Container As SettingsContainer(Of T), TargetForm As Form)
        On Error Resume Next

        Dim Obj As Object = Container.Settings

        Dim Properties As PropertyInfo() = Obj.GetType().GetProperties()
        For Each Prop As PropertyInfo In Properties
            Dim ControlValueObject = Prop.GetValue(Obj)
            If ControlValueObject Is Nothing Then Continue For

            Dim ControlValueType As Type = ControlValueObject.GetType()
            Dim ValueField As FieldInfo = ControlValueType.GetField("Value")
            Dim ControlNameField As FieldInfo = ControlValueType.GetField("ControlName")
            If ValueField Is Nothing OrElse ControlNameField Is Nothing Then Continue For

            Dim ControlName As String = ControlNameField.GetValue(ControlValueObject).ToString()
            Dim FormControl As Control = FindControl(TargetForm, ControlName)
            If FormControl Is Nothing Then Continue For

            If TypeOf (FormControl) Is CheckBox Then
                ValueField.SetValue(ControlValueObject, DirectCast(FormControl, CheckBox).Checked)
            ElseIf TypeOf (FormControl) Is RadioButton Then
                ValueField.SetValue(ControlValueObject, DirectCast(FormControl, RadioButton).Checked)
            ElseIf TypeOf (FormControl) Is TextBox Then
                ' Convert.ChangeType uses the current culture, so "12,5" becomes 12.5 for a Double
                ' field under a comma-decimal culture. Text such as "abc" for an Integer field
                ' fails to convert, and the old value stays.
                ValueField.SetValue(ControlValueObject, Convert.ChangeType(DirectCast(FormControl, TextBox).Text, ValueField.FieldType))
            ElseIf TypeOf (FormControl) Is ComboBox Then
                ValueField.SetValue(ControlValueObject, Convert.ChangeType(DirectCast(FormControl, ComboBox).Text, ValueField.FieldType))
            ElseIf TypeOf (FormControl) Is NumericUpDown Then
                ValueField.SetValue(ControlValueObject, DirectCast(FormControl, NumericUpDown).Value)
            ElseIf TypeOf (FormControl) Is DateTimePicker Then
                ValueField.SetValue(ControlValueObject, DirectCast(FormControl, DateTimePicker).Value)
            ElseIf TypeOf (FormControl) Is ListBox Then
                ValueField.SetValue(ControlValueObject, DirectCast(FormControl, ListBox).Text)
            ElseIf TypeOf (FormControl) Is TrackBar Then
                ValueField.SetValue(ControlValueObject, DirectCast(FormControl, TrackBar).Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds T's defaults and shows them on the form. Nothing is written to the INI file, so the
    ''' file keeps its old values until SaveParamNastrToINI runs.
    ''' </summary>
    Public Sub ResetParamNastrAndFormToDefault(Of T As New)(ByVal Container As SettingsContainer(Of T), TargetForm As Form)
        On Error Resume Next

        Container.Settings = New T()
        SetParamNastrToFormControls(Of T)(Container, TargetForm)
    End Sub

    ''' <summary>
    ''' Depth-first search that checks Parent itself before its children. The first match wins, so
    ''' when two nested containers hold controls with the same name, the one reached earlier in
    ''' Controls order is used.
    ''' </summary>
    Private Function FindControl(Parent As Control, Name As String) As Control
        On Error Resume Next

        If Parent.Name = Name Then
            Return Parent
        End If

        For Each ctrl As Control In Parent.Controls
            Dim FoundCtrl As Control = FindControl(ctrl, Name)
            If FoundCtrl IsNot Nothing Then
                Return FoundCtrl
            End If
        Next

        Return Nothing
    End Function
End Module
