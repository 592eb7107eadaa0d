Imports System.Runtime.InteropServices

''' <summary>
''' Implements the OLE IMessageFilter interface.
''' </summary>
<ComImport(), Guid("00000016-0000-0000-C000-000000000046"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Friend Interface IOleMessageFilter

    ''' <summary>
    ''' Handles incoming COM calls. When on the server side of a COM call, IOleMessageFilter::HandleInComingCall is called just before dispatching the call. Returns SERVERCALL_ISHANDLED.
    ''' </summary>
    ''' <param name="dwCallType"></param>
    ''' <param name="hTaskCaller"></param>
    ''' <param name="dwTickCount"></param>
    ''' <param name="lpInterfaceInfo"></param>
    ''' <returns>Specifies if a call is handled. The incoming call is handled if this value is SERVERCALL_ISHANDLED.</returns>
    <PreserveSig()>
    Function HandleInComingCall(dwCallType As Integer,
            hTaskCaller As IntPtr,
            dwTickCount As Integer,
            lpInterfaceInfo As IntPtr) As Integer

    ''' <summary>
    ''' Called when a COM call is rejected. 
    ''' </summary>
    ''' <param name="hTaskCallee"></param>
    ''' <param name="dwTickCount"></param>
    ''' <param name="dwRejectType"></param>
    ''' <returns>Returns an integer between 0 and 100000 that indicates how long to wait before retrying the call. If a value of –1 is returned, the call will be canceled and E_CALL_REJECTED will be returned to the client.</returns>
    <PreserveSig()>
    Function RetryRejectedCall(hTaskCallee As IntPtr, dwTickCount As Integer, dwRejectType As Integer) As Integer

    ''' <summary>
    ''' Called at specific moments when any message is pending during a long-running call 
    ''' </summary>
    ''' <param name="hTaskCallee"></param>
    ''' <param name="dwTickCount"></param>
    ''' <param name="dwPendingType"></param>
    ''' <returns></returns>
    <PreserveSig()>
    Function MessagePending(hTaskCallee As IntPtr, dwTickCount As Integer, dwPendingType As Integer) As Integer

End Interface
