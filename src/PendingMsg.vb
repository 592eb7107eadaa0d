''' <summary>
''' Enumeration whose members and values 0, 1 and 2 match the COM PENDINGMSG constants of the same
''' names.
''' </summary>
Friend Enum PENDINGMSG
	PENDINGMSG_CANCELCALL = 0
	PENDINGMSG_WAITNOPROCESS = 1
	PENDINGMSG_WAITDEFPROCESS = 2
End Enum
