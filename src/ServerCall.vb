''' <summary>
''' Enumeration whose members and values 0, 1 and 2 match the COM SERVERCALL constants of the same
''' names.
''' </summary>
Friend Enum SERVERCALL
	SERVERCALL_ISHANDLED = 0
	SERVERCALL_REJECTED = 1
	SERVERCALL_RETRYLATER = 2
End Enum
