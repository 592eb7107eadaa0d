Option Strict Off

Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Namespace torvolio
    ''' <summary>
    ''' Folder picker. ShowOne returns an instance whose FileName holds the chosen folder, or ""
    ''' when the user cancels.
    ''' </summary>
    Public Class FolderSelectDialog

        Public Property FileName As String = ""

        '/////////////////////////////////////////////////////////////////
        'ShowOne             
        '_________________________________________________________________
        Public Shared Function ShowOne(ByVal HwndOwner As IntPtr,
                                       ByVal DefoltDirectory As String,
                                       ByVal Title As String) As FolderSelectDialog
            ' Never returns Nothing, so callers can read .FileName directly.
            On Error Resume Next

            Dim Rezult As New FolderSelectDialog()
            Dim folderBrowserDialog1 As New FolderBrowserDialog()

            ' An empty value leaves the dialog's own default in place.
            If DefoltDirectory <> "" Then
                folderBrowserDialog1.SelectedPath = DefoltDirectory
            End If

            If Title <> "" Then
                folderBrowserDialog1.Description = Title
            End If

            Dim Otvet As DialogResult
            If HwndOwner <> IntPtr.Zero Then
                Otvet = folderBrowserDialog1.ShowDialog(New OknoVladelec(HwndOwner))
            Else
                Otvet = folderBrowserDialog1.ShowDialog()
            End If

            If Otvet = DialogResult.OK Then
                Rezult.FileName = folderBrowserDialog1.SelectedPath
            End If
            folderBrowserDialog1.Dispose()

            Return Rezult
        End Function

        ''' <summary>
        ''' Lets a window handle serve as the dialog's owner.
        ''' </summary>
        Private Class OknoVladelec
            Implements IWin32Window

            Private ReadOnly HwndOkno As IntPtr

            Public Sub New(ByVal Hwnd As IntPtr)
                HwndOkno = Hwnd
            End Sub

            Public ReadOnly Property Handle As IntPtr Implements IWin32Window.Handle
                Get
                    Return HwndOkno
                End Get
            End Property
        End Class

    End Class


End Namespace
