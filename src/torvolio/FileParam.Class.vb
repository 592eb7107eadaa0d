Option Strict Off

Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.ComponentModel.Design
Imports Microsoft.VisualBasic
Imports System.Diagnostics

Namespace torvolio
    Public Class FileParam
        '/////////////////////////////////////////////////////////////////
        'ProcessStartOpenFile     
        '_________________________________________________________________
        Public Shared Function ProcessStartOpenFile(ByVal FilePath As String) As Object

            Try
                Try
                    ' UseShellExecute must be True on .NET 8, where it defaults to False, so a
                    ' document opens with its associated application.
                    Process.Start(New ProcessStartInfo() With {.FileName = FilePath, .UseShellExecute = True})
                Catch
                    ' On failure the path is retried once as a direct start; only an error from
                    ' this retry reaches the outer handler.
                    Diagnostics.Process.Start(FilePath)
                End Try
                Return True
            Catch ex As Exception
                TopMostMessageBox.Show($"Error open file: {ex.Message}", ModulAPIPublic.NamePrograma,
                       Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return False
            End Try

        End Function

    End Class


End Namespace
