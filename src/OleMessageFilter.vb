Imports System.Runtime.InteropServices

''' <summary>
''' OLE message filter for the calls into the CAD application: a call the CAD rejects because it is
''' busy is retried instead of failing. Register once on the UI thread, Revoke before exit. Where
''' ole32 is absent (not Windows) the native call throws and both do nothing.
''' </summary>
Public Class OleMessageFilter
    Implements IOleMessageFilter

    Public Shared Sub Register()
        Dim NewFilter As IOleMessageFilter = New OleMessageFilter()
        Dim OldFilter As IOleMessageFilter = Nothing
        Try
            CoRegisterMessageFilter(NewFilter, OldFilter)
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub Revoke()
        Dim OldFilter As IOleMessageFilter = Nothing
        Try
            CoRegisterMessageFilter(Nothing, OldFilter)
        Catch ex As Exception
        End Try
    End Sub

    Private Function HandleInComingCall(dwCallType As Integer, hTaskCaller As IntPtr, dwTickCount As Integer, lpInterfaceInfo As IntPtr) As Integer Implements IOleMessageFilter.HandleInComingCall
        Return SERVERCALL.SERVERCALL_ISHANDLED
    End Function

    ''' <summary>
    ''' SERVERCALL_RETRYLATER: retry after 99 ms. Any other rejection cancels the call (-1).
    ''' </summary>
    Private Function RetryRejectedCall(hTaskCallee As IntPtr, dwTickCount As Integer, dwRejectType As Integer) As Integer Implements IOleMessageFilter.RetryRejectedCall
        If dwRejectType = SERVERCALL.SERVERCALL_RETRYLATER Then Return 99
        Return -1
    End Function

    Private Function MessagePending(hTaskCallee As IntPtr, dwTickCount As Integer, dwPendingType As Integer) As Integer Implements IOleMessageFilter.MessagePending
        Return PENDINGMSG.PENDINGMSG_WAITDEFPROCESS
    End Function

    <DllImport("Ole32.dll")>
    Private Shared Function CoRegisterMessageFilter(NewFilter As IOleMessageFilter, ByRef OldFilter As IOleMessageFilter) As Integer
    End Function

End Class
