Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Module FormNewsModul

    ''' <summary>
    ''' Fetches the news text from the program's site on a background thread, as the update check
    ''' fetches version.txt, and shows it in FormTempNews. At start (AutoStart) the window opens only
    ''' when the text differs from the last news kept in News.ini; from the settings it always opens.
    ''' </summary>
    Public Sub ShowNews(AutoStart As Boolean)

        On Error Resume Next

        Dim ThreadNews As New Thread(AddressOf SubThreadNews) With {.Name = "News", .IsBackground = True}
        ThreadNews.Start(AutoStart)

    End Sub

    Private Sub SubThreadNews(AutoStart As Object)

        Dim News As String = ""

        Try
            If My.Computer.Network.Ping(SaitPrograma) = True Then
                Dim Req As HttpWebRequest = DirectCast(WebRequest.Create("https://" & SaitPrograma & PutFileNewsSite), HttpWebRequest)
                Req.Method = "GET"
                Req.Timeout = 10000
                Req.ReadWriteTimeout = 10000
                Using Response As WebResponse = Req.GetResponse(), Sr As New StreamReader(Response.GetResponseStream())
                    News = Sr.ReadToEnd()
                End Using
            End If
        Catch
            News = ""
        End Try

        ' No connection or an empty reply: no window.
        If News.Length = 0 Then Exit Sub

        Dim FormNews As New FormTempNews
        FormNews.Rich_News.Text = News

        ' The saved text is the one the window shows, so it is compared after the window took it.
        Dim INIFullName As String = Path.Combine(CStr(PutPapkaSaveOpenINI), FormNews.NameIniFileNewsIni)
        If AutoStart = True AndAlso File.Exists(INIFullName) AndAlso File.ReadAllText(INIFullName, Encoding.Unicode) = FormNews.Rich_News.Text Then FormNews.Dispose() : Exit Sub

        FormNews.ShowInTaskbar = True
        FormNews.ShowDialog()
        FormNews.Dispose()

    End Sub

End Module
