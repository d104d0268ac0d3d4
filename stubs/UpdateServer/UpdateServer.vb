' Stand-in for the vendor's update server, which cannot be had here. Info > "Auf Updates prüfen"
' (mUtils.check_update) downloads the newest version number from it with WebClient, which on Mono
' follows the http_proxy environment variable. Started as that proxy, this small server answers
' each GET with the file of its folder at the request's path, whatever host the request names,
' and 404 when there is none.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module UpdateServer

    ''' <summary>Usage: UpdateServer.exe folder port</summary>
    Public Sub Main(args As String())
        Start(args(0), Integer.Parse(args(1)))
        Console.WriteLine($"Serving {Path.GetFullPath(args(0))} on http://127.0.0.1:{args(1)}/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Listens on the loopback port (0 for a free one) and serves each connection on a background thread.</summary>
    Public Function Start(folder As String, port As Integer) As TcpListener
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim client = listener.AcceptTcpClient()
                                         Dim serve As New Thread(Sub() Answer(client, folder)) With {.IsBackground = True}
                                         serve.Start()
                                     Loop
                                 End Sub) With {.IsBackground = True}
        accept.Start()
        Return listener
    End Function

    Private Sub Answer(client As TcpClient, folder As String)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim request = reader.ReadLine()
            Do While Not String.IsNullOrEmpty(reader.ReadLine())
            Loop
            ' A proxy request names the whole URL ("GET http://host/path HTTP/1.1"), a direct one
            ' only the path.
            Dim target = If(request, "").Split(" "c)
            Dim urlPath = If(target.Length > 1, target(1), "/")
            If urlPath.Contains("://") Then urlPath = New Uri(urlPath).AbsolutePath
            Dim file = Path.Combine(folder, Uri.UnescapeDataString(urlPath).TrimStart("/"c))
            Dim found = target(0) = "GET" AndAlso IO.File.Exists(file)
            Dim body = If(found, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("not found"))
            Dim head = Encoding.ASCII.GetBytes($"HTTP/1.1 {If(found, "200 OK", "404 Not Found")}" & vbCrLf &
                                               "Content-Type: text/plain" & vbCrLf &
                                               $"Content-Length: {body.Length}" & vbCrLf &
                                               "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub
End Module
