' Saves every settings object of the program's forms to the INI profile and loads them back, with
' a small topmost caption window on screen for the duration of each batch. On save,
' SaveALLNastroikiProfil passes each object to SaveFormProfil, which first needs GetFile to accept
' the library file beside the assembly, then applies the "Start" profile guard, optionally copies
' live form controls into the object, and writes it to the INI. On load, GetALLNastroikiProfil
' raises GetNastrProfil, reads each object from the INI, pushes two of them into their open forms,
' calls GetStolbci and clears the flag. GetLib runs a fixed sequence of DLLKDM calls and sets two
' global flags only when both returned keys match.
Imports jalrorio.torvolio

Module ModulProfilINI
    ''' <summary>
    ''' True only while GetALLNastroikiProfil runs. It is set at its start and cleared at its end.
    ''' </summary>
    Public GetNastrProfil As Boolean = False

    ''' <summary>
    ''' Every call except the last two passes Nothing, so only FormShablon and FormPrint have their
    ''' controls read before writing. The other objects are written as they already are in memory.
    ''' Each call repeats the file check and the Start-profile check on its own. If the file check
    ''' fails, every call returns False and nothing is saved. Under the Start profile, a message box
    ''' appears once for each object whose Profil is True.
    ''' </summary>
    Public Sub SaveALLNastroikiProfil()
        On Error Resume Next
        ' The window only shows a caption. Without a ControlBox, the user cannot close it while
        ' the saves run.
        Dim LoadingForm As New Form With {
            .ControlBox = False,
            .TopMost = True,
            .Text = LangAllModul.Lang_SaveProfil,
            .FormBorderStyle = FormBorderStyle.FixedSingle,
            .StartPosition = FormStartPosition.CenterScreen,
            .Size = New Size(300, 60)
        }
        ' Show is non-modal, so the saves continue while the window is displayed.
        LoadingForm.Show()
        FormControl.FormTopMostPoverhVsehProgram(LoadingForm, True)

        SaveFormProfil(ParamFormNastrAutoFolderPrint, Nothing)

        SaveFormProfil(ParamFormNastrLicense, Nothing)
        SaveFormProfil(ParamFormNastrObshii, Nothing)
        SaveFormProfil(ParamFormNastrOptionPrint, Nothing)
        SaveFormProfil(ParamFormNastrPrintPDF, Nothing)
        SaveFormProfil(ParamFormNastrPrintPUBLISH, Nothing)
        SaveFormProfil(ParamFormNastrPoiskFormat, Nothing)
        SaveFormProfil(ParamFormNastrOtrezkiVRamki, Nothing)
        SaveFormProfil(ParamFormNastrShtampSPDS, Nothing)
        SaveFormProfil(ParamFormNastrProgramm, Nothing)

        SaveFormProfil(ParamFormNastrShtamp, Nothing)
        SaveFormProfil(ParamFormNastrShtampBlock, Nothing)
        SaveFormProfil(ParamFormNastrShtampF3, Nothing)
        SaveFormProfil(ParamFormNastrShtampF5, Nothing)
        SaveFormProfil(ParamFormNastrShtampF6, Nothing)
        SaveFormProfil(ParamFormNastrShtampFTitul, Nothing)
        SaveFormProfil(ParamFormNastrShtampFUser1, Nothing)
        SaveFormProfil(ParamFormNastrShtampFUser2, Nothing)
        SaveFormProfil(ParamFormNastrShtampTablica, Nothing)
        SaveFormProfil(ParamFormNastrUvedomlenie, Nothing)

        SaveFormProfil(ParamFormAtributIzmenit, Nothing)
        SaveFormProfil(ParamFormAutoPrint, Nothing)
        SaveFormProfil(ParamFormDeystvie, Nothing)
        SaveFormProfil(ParamFormExportFormatov, Nothing)
        SaveFormProfil(ParamFormExportListov, Nothing)
        SaveFormProfil(ParamFormEditFilePMP, Nothing)
        SaveFormProfil(ParamFormEditFilePMPAdd, Nothing)

        SaveFormProfil(ParamFormNumeration, Nothing)
        SaveFormProfil(ParamFormPereimenovatLeyout, Nothing)
        SaveFormProfil(ParamFormPropDocs, Nothing)
        SaveFormProfil(ParamFormProverkaNomer, Nothing)
        SaveFormProfil(ParamFormReversObject, Nothing)
        SaveFormProfil(ParamFormSozdatListi, Nothing)
        SaveFormProfil(ParamFormSozdatText, Nothing)
        SaveFormProfil(ParamFormVedomost, Nothing)
        SaveFormProfil(ParamFormVedomostList, Nothing)
        SaveFormProfil(ParamFormVedomostNaimenovanie, Nothing)
        SaveFormProfil(ParamFormVedomostPrimechanie, Nothing)
        SaveFormProfil(ParamFormVernutInDrawing, Nothing)

        SaveFormProfil(ParamFormStartHelp, Nothing)
        SaveFormProfil(ParamFormShablon, FormShablon)
        SaveFormProfil(ParamFormPrint, FormPrint)

        ' With On Error Resume Next, a failing save does not stop execution, so the window is
        ' still closed here.
        LoadingForm.Close()
        LoadingForm.Dispose()
    End Sub


    ''' <summary>
    ''' ParamForm is typed Object, so Profil and the helpers' member access are late-bound. The
    ''' function returns False only on the two early exits. Errors in later steps resume at the next
    ''' statement, so it still returns True.
    ''' </summary>
    Public Function SaveFormProfil(ByVal ParamForm As Object, ByVal ActivForm As Form) As Boolean
        On Error Resume Next

        If GetFile() = False Then Return False

        ' If reading Profil raises an error, the assignment is skipped and Stroka keeps its
        ' default False, so the Start guard is not applied.
        Dim Stroka As Boolean = ParamForm.Profil
        If Stroka = True Then
            If ActivProfilName = "Start" Then
                TopMostMessageBox.Show(LangAllModul.Lang_NoSaveStartProfil, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        ' The controls are copied into the object before the INI write, so the file receives the
        ' values currently shown on screen.
        If Not ActivForm Is Nothing Then
            Call SetFormControlsToNastr(ParamForm, ActivForm)
        End If
        Call SaveParamNastrToINI(ParamForm)

        Return True
    End Function

    ''' <summary>
    ''' The path is built from the running assembly's folder. The result is True only when the file
    ''' is found and its length equals one of three byte counts. For example, a length of 33280
    ''' returns True, while 33281 returns False.
    ''' </summary>
    Public Function GetFile() As Boolean
        On Error Resume Next
        Dim pathToSearch As String = Reflection.Assembly.GetExecutingAssembly.Location
        Dim parentDirectory As String = System.IO.Path.GetDirectoryName(pathToSearch)
        Dim fullFileName As String = System.IO.Path.Combine(parentDirectory, "kdmreverscadx64.dll")

        If Not Unicode.UnicodeNaitiFail(fullFileName) Then
            Return False
        End If

        Dim FileDll As System.IO.FileInfo = New System.IO.FileInfo(fullFileName)
        Dim size = FileDll.Length
        If (size = 33792) Or (size = 33280) Or (size = 14848) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' If either returned key differs from its expected string, the method exits early. In that
    ''' case GetAbout is not called and ProvStartPDF and LoadFileHelp keep their previous values.
    ''' </summary>
    Public Sub GetLib()
        On Error Resume Next
        DLLKDM.StartDLL("Start")
        DLLKDM.GetPass(446)
        DLLKDM.SetPass(763)
        DLLKDM.GetLib(475972)
        DLLKDM.SetLib(34861245)
        Dim Key As String = DLLKDM.Activation(3, 7, 5, 4, 1)
        If Key <> "ACTIVATION-KEY-PLACEHOLDER" Then Exit Sub
        Dim KeyTest As String = DLLKDM.GetKeyActivation()
        If KeyTest <> "KEY-ACTIVATION-PLACEHOLDER" Then Exit Sub

        DLLKDM.GetAbout("Key")

        ProvStartPDF = True
        LoadFileHelp = True
    End Sub

    ''' <summary>
    ''' Loading uses the same list and order as saving, but it has no GetFile check and no
    ''' Start-profile guard.
    ''' </summary>
    Public Sub GetALLNastroikiProfil()
        On Error Resume Next
        ' The flag is raised before any reads, so it stays True for the whole load.
        GetNastrProfil = True
        Dim LoadingForm As New Form With {
            .ControlBox = False,
            .TopMost = True,
            .Text = LangAllModul.Lang_GetProfil,
            .FormBorderStyle = FormBorderStyle.FixedSingle,
            .StartPosition = FormStartPosition.CenterScreen,
            .Size = New Size(300, 60)
        }
        LoadingForm.Show()
        FormControl.FormTopMostPoverhVsehProgram(LoadingForm, True)

        SetINIToParamNastr(ParamFormNastrAutoFolderPrint)

        SetINIToParamNastr(ParamFormNastrLicense)
        SetINIToParamNastr(ParamFormNastrObshii)
        SetINIToParamNastr(ParamFormNastrOptionPrint)
        SetINIToParamNastr(ParamFormNastrPrintPDF)
        SetINIToParamNastr(ParamFormNastrPrintPUBLISH)
        SetINIToParamNastr(ParamFormNastrPoiskFormat)
        SetINIToParamNastr(ParamFormNastrOtrezkiVRamki)
        SetINIToParamNastr(ParamFormNastrShtampSPDS)
        SetINIToParamNastr(ParamFormNastrProgramm)

        SetINIToParamNastr(ParamFormNastrShtamp)
        SetINIToParamNastr(ParamFormNastrShtampBlock)
        SetINIToParamNastr(ParamFormNastrShtampF3)
        SetINIToParamNastr(ParamFormNastrShtampF5)
        SetINIToParamNastr(ParamFormNastrShtampF6)
        SetINIToParamNastr(ParamFormNastrShtampFTitul)
        SetINIToParamNastr(ParamFormNastrShtampFUser1)
        SetINIToParamNastr(ParamFormNastrShtampFUser2)
        SetINIToParamNastr(ParamFormNastrShtampTablica)
        SetINIToParamNastr(ParamFormNastrUvedomlenie)

        SetINIToParamNastr(ParamFormAtributIzmenit)
        SetINIToParamNastr(ParamFormAutoPrint)
        SetINIToParamNastr(ParamFormDeystvie)
        SetINIToParamNastr(ParamFormExportFormatov)
        SetINIToParamNastr(ParamFormExportListov)
        SetINIToParamNastr(ParamFormEditFilePMP)
        SetINIToParamNastr(ParamFormEditFilePMPAdd)

        SetINIToParamNastr(ParamFormNumeration)
        SetINIToParamNastr(ParamFormPereimenovatLeyout)
        SetINIToParamNastr(ParamFormPropDocs)
        SetINIToParamNastr(ParamFormProverkaNomer)
        SetINIToParamNastr(ParamFormReversObject)
        SetINIToParamNastr(ParamFormSozdatListi)
        SetINIToParamNastr(ParamFormSozdatText)
        SetINIToParamNastr(ParamFormVedomost)
        SetINIToParamNastr(ParamFormVedomostList)
        SetINIToParamNastr(ParamFormVedomostNaimenovanie)
        SetINIToParamNastr(ParamFormVedomostPrimechanie)
        SetINIToParamNastr(ParamFormVernutInDrawing)

        SetINIToParamNastr(ParamFormStartHelp)

        ' This is set before the Shablon settings are read and is not reset by this method.
        MoznoIzmenitShablon = True
        SetINIToParamNastr(ParamFormShablon)
        ' Only the Shablon and Print objects are pushed back into their forms. The other objects
        ' are updated in memory only.
        SetParamNastrToFormControls(ParamFormShablon, FormShablon)
        SetINIToParamNastr(ParamFormPrint)
        SetParamNastrToFormControls(ParamFormPrint, FormPrint)

        ' This is called after every settings object has been read from the INI.
        Call FormStolbciModul.GetStolbci()

        LoadingForm.Close()
        LoadingForm.Dispose()
        GetNastrProfil = False
    End Sub
End Module
