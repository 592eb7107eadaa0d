' STAND-IN for the program's web site (SaitPrograma), which can't be had here.
' It serves the files of one folder over HTTPS on loopback, port 443, with the self-signed
' certificate localhost.pfx beside it (CN=localhost). A run points SaitPrograma at "localhost" and
' trusts that certificate (Certificate), e.g. through ServicePointManager.ServerCertificateValidationCallback.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Namespace SiteStandIn
    Public Class Site
        Implements IDisposable

        Public Shared ReadOnly Property Certificate As X509Certificate2
            Get
                Return New X509Certificate2(Path.Combine(Path.GetDirectoryName(New Uri(GetType(Site).Assembly.CodeBase).LocalPath), "localhost.pfx"), "")
            End Get
        End Property

        Private ReadOnly Root As String
        Private ReadOnly Listener As TcpListener
        Private ReadOnly Cert As X509Certificate2 = Certificate

        ''' <summary>Serves the files under root (a request for /a/b.txt reads root/a/b.txt).</summary>
        Public Sub New(ByVal root As String)
            Me.Root = root
            Listener = New TcpListener(IPAddress.Loopback, 443)
            Listener.Start()
            Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub Serve()
            Do
                Dim client As TcpClient
                Try
                    client = Listener.AcceptTcpClient()
                Catch
                    Exit Do
                End Try
                Try
                    Using ssl As New SslStream(client.GetStream())
                        ssl.AuthenticateAsServer(Cert)
                        Dim reader As New StreamReader(ssl, Encoding.ASCII)
                        Dim request As String = reader.ReadLine()
                        Do While Not String.IsNullOrEmpty(reader.ReadLine())
                        Loop
                        Dim file As String = Path.Combine(Root, request.Split(" "c)(1).TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar))
                        Dim body As Byte() = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
                        Dim head As String = If(body Is Nothing, "HTTP/1.1 404 Not Found", "HTTP/1.1 200 OK") & vbCrLf &
                            "Content-Type: text/plain; charset=utf-8" & vbCrLf & "Content-Length: " & If(body Is Nothing, 0, body.Length) & vbCrLf &
                            "Connection: close" & vbCrLf & vbCrLf
                        Dim bytes As Byte() = Encoding.ASCII.GetBytes(head)
                        ssl.Write(bytes, 0, bytes.Length)
                        If body IsNot Nothing Then ssl.Write(body, 0, body.Length)
                        ssl.Flush()
                    End Using
                    client.Close()
                Catch
                End Try
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Listener.Stop()
        End Sub
    End Class
End Namespace
