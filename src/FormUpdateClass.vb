' Constructing the class starts a background thread that waits one second, pings SaitPrograma and,
' if it answers, downloads a text file over HTTPS and compares its whole content with
' NomerVersionPrograma. Depending on that result and AutoStartFormUpdate, the thread either ends
' silently or shows FormTempUpdate as a modal dialog, with English texts when ActivLang is not
' "ru". The thread field is shared by the worker, StopThread and Dispose, and each of them ends
' the thread by aborting it.
Imports jalrorio.torvolio.FormControl
Imports System.IO
Imports System.Net
Imports System.Threading

Public Class FormUpdateClass
    Implements IDisposable

    Private ThreadUpdate As Thread

    Public Sub New()

        On Error Resume Next

        ThreadUpdate = New Thread(AddressOf SubThreadUpdate)
        With ThreadUpdate
            .Name = "Update"
            ' As a background thread it does not keep the process alive while the check or the
            ' dialog is still running.
            .IsBackground = True
        End With
        ThreadUpdate.Start()

    End Sub

    Private Sub SubThreadUpdate()

        Thread.Sleep(1000)

        Dim HTML As String = ""

        Dim FormUpdate As New FormTempUpdate

        FormUpdate.TXT_NoNewVers.Visible = False
        FormUpdate.TXT_NewVers.Visible = False
        FormUpdate.TXT_Conect.Visible = True

        ' A false result leaves HTML empty, so the download is skipped and no dialog is shown.
        Dim InetOk As Boolean = GetInetConect()

        If InetOk = True Then

            Dim urlFileHtml As String = "https://" & SaitPrograma & PutFileVersionSite
            Dim Req As HttpWebRequest = Nothing
            Dim Response As HttpWebResponse = Nothing
            Dim Sr As StreamReader = Nothing

            Try

                Req = DirectCast(WebRequest.Create(urlFileHtml), HttpWebRequest)

                If Not Req Is Nothing Then

                    ' Get the URL.
                    Req.Method = "GET"
                    ' Both values are in milliseconds, so a slow server can hold this worker
                    ' thread for about ten seconds per phase, not the UI thread.
                    Req.Timeout = 10000
                    Req.ReadWriteTimeout = 10000

                    Try
                        Response = DirectCast(Req.GetResponse(), HttpWebResponse)

                        If Not Response Is Nothing Then

                            Sr = New StreamReader(Response.GetResponseStream())

                            If Not Sr Is Nothing Then HTML = Sr.ReadToEnd()

                        End If
                    Catch WebEx As WebException

                        ' Every request failure becomes an empty string, which the length check
                        ' below treats the same as having no connection.
                        HTML = ""

                    Catch ex As Exception

                        HTML = ""

                    End Try

                End If

            Catch ex As Exception

                HTML = ""

            Finally

                ' The reader, then the response, then the request are released, each in its own
                ' guarded block so that one failure does not skip the others.
                If Not Sr Is Nothing Then

                    Try
                        Sr.Close()
                    Catch
                    End Try

                    Sr = Nothing

                End If

                If Not Response Is Nothing Then

                    Try
                        Response.Close()
                    Catch
                    End Try

                    Response = Nothing

                End If

                If Not Req Is Nothing Then

                    Try
                        Req.Abort()
                    Catch
                    End Try

                    Req = Nothing

                End If

            End Try

        End If

        If HTML.Length > 0 Then

            ' The match is exact, so "1.2" plus a trailing newline differs from "1.2" and shows
            ' the new-version message.
            If HTML = NomerVersionPrograma Then

                ' With automatic startup, an up-to-date program shows nothing.
                If AutoStartFormUpdate = True Then

                    FormUpdate.Dispose()

                    StopThread()

                    Exit Sub

                Else

                    FormUpdate.TXT_NoNewVers.Visible = True

                    FormUpdate.TXT_NewVers.Visible = False
                    FormUpdate.TXT_Conect.Visible = False

                End If

            Else

                FormUpdate.TXT_NoNewVers.Visible = False

                FormUpdate.TXT_NewVers.Visible = True
                FormUpdate.TXT_Conect.Visible = False

            End If

            ' Null or empty defaults to "ru", which keeps the designer texts; any other value
            ' switches to the English texts.
            If String.IsNullOrEmpty(ActivLang) = True Then ActivLang = "ru"

            If ActivLang <> "ru" Then

                FormUpdate.Button_Open.Text = "Open website"

                FormUpdate.TXT_NoNewVers.Text = "No new versions. You have latest version of software."
                FormUpdate.TXT_NewVers.Text = "Attention ! A new version of the program is available!"
                FormUpdate.TXT_Conect.Text = "Internet connection ..."
                FormUpdate.Text = "Checking for new versions"

            End If

            ' Prefixes the program name to whichever title was set, from the designer or in
            ' English.
            FormUpdate.Text = NamePrograma & " - " & FormUpdate.Text
            FormUpdate.TXT_Name.Text = NamePrograma

            FormUpdate.ShowInTaskbar = True
            FormUpdate.WindowState = FormWindowState.Normal

            FormUpdate.StartPosition = FormStartPosition.CenterParent
            FormTopMostPoverhVsehProgram(FormUpdate, True)

            ' ShowDialog blocks this worker until the user closes the form.
            FormUpdate.ShowDialog()

        End If

        FormUpdate.Dispose()

        StopThread()

    End Sub

    Private Sub StopThread()

        On Error Resume Next

        ThreadUpdate.Abort()

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose

        On Error Resume Next

        ' Can run from another thread and stops the check even mid-download or with the dialog
        ' open; errors, such as the field already being Nothing, are ignored.
        ThreadUpdate.Abort()
        ThreadUpdate = Nothing

        GC.Collect()

    End Sub

    Private Function GetInetConect() As Boolean

        Try

            ' Any exception, such as an unresolvable host name, counts as no connection.
            GetInetConect = My.Computer.Network.Ping(SaitPrograma)

        Catch

            GetInetConect = False

        End Try

    End Function

End Class
