''' <summary>
''' Declares one shared settings container per form as a public field of a module, so any code in
''' the project reaches it by bare name and every caller works on the same instance. Module fields
''' are initialized when the module is first used, and each container is built from four values: a
''' settings type, an INI file name, a section name in that file and a Boolean flag. By convention,
''' the file name and the section name are both the settings type's name with its leading "Par"
''' removed. StartHelp is the only entry that departs from this, because it writes into another
''' form's file. The fields are independent of each other, so their order does not matter to the
''' code.
''' </summary>
Module ModulParamControlsForm

    ''' <summary>
    ''' StartHelp shares FormNastrProgramm.ini with ParamFormNastrProgramm and is kept apart only by
    ''' section name, so changing either file or section name affects both.
    ''' </summary>
    Public ParamFormStartHelp As New SettingsContainer(Of ParFormStartHelp)("FormNastrProgramm.ini", "FormStartHelp", False)

    ''' <summary>
    ''' Each container pairs a settings type with its INI file and section. A new container is saved
    ''' and reloaded with a profile only if it is also added to both lists in ModulProfilINI.
    ''' </summary>
    Public ParamFormNastrAutoFolderPrint As New SettingsContainer(Of ParFormNastrAutoFolderPrint)("FormNastrAutoFolderPrint.ini", "FormNastrAutoFolderPrint", True)
    ''' <summary>
    ''' The third argument is False here and for StartHelp and Programm, and True for every other
    ''' container.
    ''' </summary>
    Public ParamFormNastrLicense As New SettingsContainer(Of ParFormNastrLicense)("FormNastrLicense.ini", "FormNastrLicense", False)
    ''' <summary>
    ''' From here up to Uvedomlenie, the Nastr containers are listed in alphabetical order of their
    ''' names. A new Nastr entry can therefore be slotted in by name.
    ''' </summary>
    Public ParamFormNastrObshii As New SettingsContainer(Of ParFormNastrObshii)("FormNastrObshii.ini", "FormNastrObshii", True)
    Public ParamFormNastrOptionPrint As New SettingsContainer(Of ParFormNastrOptionPrint)("FormNastrOptionPrint.ini", "FormNastrOptionPrint", True)
    Public ParamFormNastrOtrezkiVRamki As New SettingsContainer(Of ParFormNastrOtrezkiVRamki)("FormNastrOtrezkiVRamki.ini", "FormNastrOtrezkiVRamki", True)
    Public ParamFormNastrPoiskFormat As New SettingsContainer(Of ParFormNastrPoiskFormat)("FormNastrPoiskFormat.ini", "FormNastrPoiskFormat", True)
    Public ParamFormNastrPrintPDF As New SettingsContainer(Of ParFormNastrPrintPDF)("FormNastrPrintPDF.ini", "FormNastrPrintPDF", True)
    Public ParamFormNastrPrintPUBLISH As New SettingsContainer(Of ParFormNastrPrintPUBLISH)("FormNastrPrintPUBLISH.ini", "FormNastrPrintPUBLISH", True)
    ''' <summary>
    ''' Programm follows the naming convention, since its file and section both come from its type
    ''' name. It is StartHelp that borrows this container's file.
    ''' </summary>
    Public ParamFormNastrProgramm As New SettingsContainer(Of ParFormNastrProgramm)("FormNastrProgramm.ini", "FormNastrProgramm", False)

    ''' <summary>
    ''' The ten Shtamp containers each have their own settings type, file and section, so no two
    ''' variants share a file. A change to the settings of one variant cannot alter the INI file of
    ''' another.
    ''' </summary>
    Public ParamFormNastrShtamp As New SettingsContainer(Of ParFormNastrShtamp)("FormNastrShtamp.ini", "FormNastrShtamp", True)
    Public ParamFormNastrShtampBlock As New SettingsContainer(Of ParFormNastrShtampBlock)("FormNastrShtampBlock.ini", "FormNastrShtampBlock", True)
    Public ParamFormNastrShtampF3 As New SettingsContainer(Of ParFormNastrShtampF3)("FormNastrShtampF3.ini", "FormNastrShtampF3", True)
    Public ParamFormNastrShtampF5 As New SettingsContainer(Of ParFormNastrShtampF5)("FormNastrShtampF5.ini", "FormNastrShtampF5", True)
    Public ParamFormNastrShtampF6 As New SettingsContainer(Of ParFormNastrShtampF6)("FormNastrShtampF6.ini", "FormNastrShtampF6", True)
    Public ParamFormNastrShtampFTitul As New SettingsContainer(Of ParFormNastrShtampFTitul)("FormNastrShtampFTitul.ini", "FormNastrShtampFTitul", True)
    Public ParamFormNastrShtampFUser1 As New SettingsContainer(Of ParFormNastrShtampFUser1)("FormNastrShtampFUser1.ini", "FormNastrShtampFUser1", True)
    Public ParamFormNastrShtampFUser2 As New SettingsContainer(Of ParFormNastrShtampFUser2)("FormNastrShtampFUser2.ini", "FormNastrShtampFUser2", True)
    Public ParamFormNastrShtampSPDS As New SettingsContainer(Of ParFormNastrShtampSPDS)("FormNastrShtampSPDS.ini", "FormNastrShtampSPDS", True)
    Public ParamFormNastrShtampTablica As New SettingsContainer(Of ParFormNastrShtampTablica)("FormNastrShtampTablica.ini", "FormNastrShtampTablica", True)

    ''' <summary>
    ''' Uvedomlenie closes the alphabetical Nastr group. The entries after it, beginning with
    ''' FormAutoPrint, are not sorted, so their order gives no hint about where a new one belongs.
    ''' </summary>
    Public ParamFormNastrUvedomlenie As New SettingsContainer(Of ParFormNastrUvedomlenie)("FormNastrUvedomlenie.ini", "FormNastrUvedomlenie", True)
    Public ParamFormAutoPrint As New SettingsContainer(Of ParFormAutoPrint)("FormAutoPrint.ini", "FormAutoPrint", True)
    Public ParamFormAtributIzmenit As New SettingsContainer(Of ParFormAtributIzmenit)("FormAtributIzmenit.ini", "FormAtributIzmenit", True)
    Public ParamFormDeystvie As New SettingsContainer(Of ParFormDeystvie)("FormDeystvie.ini", "FormDeystvie", True)
    Public ParamFormExportFormatov As New SettingsContainer(Of ParFormExportFormatov)("FormExportFormatov.ini", "FormExportFormatov", True)
    Public ParamFormExportListov As New SettingsContainer(Of ParFormExportListov)("FormExportListov.ini", "FormExportListov", True)
    ''' <summary>
    ''' EditFilePMP and EditFilePMPAdd use separate types, files and sections. The settings for the
    ''' Add form are therefore stored apart from those of the main form.
    ''' </summary>
    Public ParamFormEditFilePMP As New SettingsContainer(Of ParFormEditFilePMP)("FormEditFilePMP.ini", "FormEditFilePMP", True)
    Public ParamFormEditFilePMPAdd As New SettingsContainer(Of ParFormEditFilePMPAdd)("FormEditFilePMPAdd.ini", "FormEditFilePMPAdd", True)
    Public ParamFormNumeration As New SettingsContainer(Of ParFormNumeration)("FormNumeration.ini", "FormNumeration", True)
    Public ParamFormPereimenovatLeyout As New SettingsContainer(Of ParFormPereimenovatLeyout)("FormPereimenovatLeyout.ini", "FormPereimenovatLeyout", True)
    Public ParamFormPropLayouts As New SettingsContainer(Of ParFormPropLayouts)("FormPropLayouts.ini", "FormPropLayouts", True)
    Public ParamFormPropDocs As New SettingsContainer(Of ParFormPropDocs)("FormPropDocs.ini", "FormPropDocs", True)
    Public ParamFormProverkaNomer As New SettingsContainer(Of ParFormProverkaNomer)("FormProverkaNomer.ini", "FormProverkaNomer", True)
    Public ParamFormReversObject As New SettingsContainer(Of ParFormReversObject)("FormReversObject.ini", "FormReversObject", True)
    Public ParamFormSozdatListi As New SettingsContainer(Of ParFormSozdatListi)("FormSozdatListi.ini", "FormSozdatListi", True)
    Public ParamFormSozdatText As New SettingsContainer(Of ParFormSozdatText)("FormSozdatText.ini", "FormSozdatText", True)
    ''' <summary>
    ''' The four Vedomost containers each get their own file, even though their names share a
    ''' prefix. No two of them read or write the same section.
    ''' </summary>
    Public ParamFormVedomost As New SettingsContainer(Of ParFormVedomost)("FormVedomost.ini", "FormVedomost", True)
    Public ParamFormVedomostList As New SettingsContainer(Of ParFormVedomostList)("FormVedomostList.ini", "FormVedomostList", True)
    Public ParamFormVedomostNaimenovanie As New SettingsContainer(Of ParFormVedomostNaimenovanie)("FormVedomostNaimenovanie.ini", "FormVedomostNaimenovanie", True)
    Public ParamFormVedomostPrimechanie As New SettingsContainer(Of ParFormVedomostPrimechanie)("FormVedomostPrimechanie.ini", "FormVedomostPrimechanie", True)
    Public ParamFormShablon As New SettingsContainer(Of ParFormShablon)("FormShablon.ini", "FormShablon", True)
    Public ParamFormVernutInDrawing As New SettingsContainer(Of ParFormVernutInDrawing)("FormVernutInDrawing.ini", "FormVernutInDrawing", True)
    ''' <summary>
    ''' FormNastrProgramm.ini is the only file name used by more than one container here, and every
    ''' section name in the module is distinct. A new container should pick a section name that none
    ''' of the entries above already uses.
    ''' </summary>
    Public ParamFormPrint As New SettingsContainer(Of ParFormPrint)("FormPrint.ini", "FormPrint", True)

End Module
