Option Strict Off

Imports System.Drawing.Design
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Namespace torvolio
    Public Class FileSelectDialog
        '/////////////////////////////////////////////////////////////////
        'SelectOneFile             
        '_________________________________________________________________
        Public Shared Function SelectOneFile(ByVal DefoltDirectory As String,
                                             ByVal FileName As String,
                                             ByVal FilterRasshirenie As String,
                                             ByVal Title As String) As String
            ' Returns the chosen full path, or "" when the user cancels or no single file is
            ' selected.
            On Error Resume Next

            Dim openFileDialog1 As New OpenFileDialog()

            ' An empty value leaves the dialog's own default in place.
            If DefoltDirectory <> "" Then
                openFileDialog1.InitialDirectory = DefoltDirectory
            End If

            If Title <> "" Then
                openFileDialog1.Title = Title
            End If

            ' The filter uses the OpenFileDialog pair format "Description|*.ext".
            openFileDialog1.Filter = FilterRasshirenie
            'шаблоны файлов которые будут показаны в диалоговом окне
            openFileDialog1.Multiselect = False 'с помощью этого свойствами можно выбрать сразу несколько файлов
            ' Restores the process's current directory after the dialog closes, so relative paths
            ' used elsewhere keep working.
            openFileDialog1.RestoreDirectory = True
            openFileDialog1.FileName = FileName

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                If openFileDialog1.FileNames.Length() = 1 Then
                    Return openFileDialog1.FileNames(0)
                Else
                    Return ""
                End If
            Else
                Return ""
            End If


        End Function


        '/////////////////////////////////////////////////////////////////
        'SelectMultipleFile             
        '_________________________________________________________________
        Public Shared Function SelectMultipleFile(ByVal DefoltDirectory As String,
                                                  ByVal FileName As String,
                                                  ByVal FilterRasshirenie As String,
                                                  ByVal Title As String) As String()
            ' Returns every chosen full path, or Nothing (not an empty array) on cancel, so
            ' callers must test for Nothing.
            On Error Resume Next

            Dim openFileDialog1 As New OpenFileDialog()

            If DefoltDirectory <> "" Then
                openFileDialog1.InitialDirectory = DefoltDirectory
            End If

            If Title <> "" Then
                openFileDialog1.Title = Title
            End If

            openFileDialog1.Filter = FilterRasshirenie
            'шаблоны файлов которые будут показаны в диалоговом окне
            openFileDialog1.Multiselect = True 'с помощью этого свойствами можно выбрать сразу несколько файлов
            openFileDialog1.RestoreDirectory = True
            openFileDialog1.FileName = FileName

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                If openFileDialog1.FileNames.Length() > 0 Then
                    Return openFileDialog1.FileNames
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If


        End Function

    End Class


End Namespace
