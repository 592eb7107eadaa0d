''' <summary>
''' Holds project-wide references to form instances, one field per form type, so code in different
''' places can share the same window object. Nothing here creates a form: each field starts as
''' Nothing and keeps whatever instance some other code assigns, including one that has since been
''' closed and disposed.
''' </summary>
Module FormNastrModul
	''' <summary>
	''' Unlike FormTempStartHelp.DefInstance, none of these fields recreates a disposed form when
	''' read.
	''' </summary>
	Public FormNastr As FormTempNastr
	Public FormNastrAutoFolderPrint As FormTempNastrAutoFolderPrint
	Public FormNastrShtampSPDS As FormTempNastrCsSPDS
	Public FormNastrExportNastroek As FormTempNastrExportNastroek
	Public FormNastrLicense As FormTempNastrLicense
	Public FormNastrObshii As FormTempNastrObshii
	Public FormNastrOptionPrint As FormTempNastrOptionPrint
	Public FormNastrOtrezkiVRamki As FormTempNastrOtrezkiVRamki
	Public FormNastrPoiskFormat As FormTempNastrPoiskFormat
	Public FormNastrPrintPDF As FormTempNastrPrintPDF
	Public FormNastrPrintPUBLISH As FormTempNastrPrintPUBLISH
	Public FormNastrProgramm As FormTempNastrProgramm
	Public FormNastrShtamp As FormTempNastrShtamp
	Public FormNastrShtampBlock As FormTempNastrShtampBlock
	Public FormNastrShtampF3 As FormTempNastrShtampF3
	Public FormNastrShtampF5 As FormTempNastrShtampF5
	Public FormNastrShtampF6 As FormTempNastrShtampF6
	Public FormNastrShtampFTitul As FormTempNastrShtampFTitul
	Public FormNastrShtampFUser1 As FormTempNastrShtampFUser1
	Public FormNastrShtampFUser2 As FormTempNastrShtampFUser2
	Public FormNastrShtampTablica As FormTempNastrShtampTablica
	Public FormNastrUvedomlenie As FormTempNastrUvedomlenie
End Module
