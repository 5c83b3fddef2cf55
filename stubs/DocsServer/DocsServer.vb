' Stand-in for the documentation servers docs.example and documentation.example, which can't be
' had here. It listens on 127.0.0.1 on the port it is given and answers HTTP proxy requests (an
' absolute URL in the request line, as Mono sends them to the proxy that http_proxy names) with
' the file <host>/<path> below the folder it is given, or 404 where there is none.
' Usage: DocsServer.exe <port> <folder>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module DocsServer

    Sub Main(ByVal args() As String)
        Dim root As String = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Serving {0} on 127.0.0.1:{1}", root, args(0))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), root)
                Catch ex As IOException
                    Console.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' Reads the request line and headers, then sends the file that the URL names. For example,
    ''' GET http://docs.example/Help/a.txt HTTP/1.1 is answered with root/docs.example/Help/a.txt.
    ''' </summary>
    Private Sub Answer(ByVal stream As NetworkStream, ByVal root As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Do While Not String.IsNullOrEmpty(reader.ReadLine())
        Loop
        If requestLine Is Nothing Then Exit Sub

        Dim target As String = requestLine.Split(" "c)(1)
        Dim fileName As String = Nothing
        Dim url As Uri = Nothing
        If Uri.TryCreate(target, UriKind.Absolute, url) Then
            fileName = Path.GetFullPath(Path.Combine(root, url.Host, Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c)))
        End If

        Dim body() As Byte
        Dim status As String
        If fileName IsNot Nothing AndAlso fileName.StartsWith(root & Path.DirectorySeparatorChar) AndAlso File.Exists(fileName) Then
            status = "200 OK"
            body = File.ReadAllBytes(fileName)
        Else
            status = "404 Not Found"
            body = Encoding.ASCII.GetBytes("Not found: " & target)
        End If
        Console.WriteLine("{0} -> {1}", requestLine, status)

        Dim header As String = "HTTP/1.1 " & status & vbCrLf &
                               "Content-Type: application/octet-stream" & vbCrLf &
                               "Content-Length: " & body.Length & vbCrLf &
                               "Connection: close" & vbCrLf & vbCrLf
        Dim headerBytes() As Byte = Encoding.ASCII.GetBytes(header)
        stream.Write(headerBytes, 0, headerBytes.Length)
        stream.Write(body, 0, body.Length)
        stream.Flush()
    End Sub

End Module
