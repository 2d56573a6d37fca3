' Stand-in for the update server, which can't be had here. Serves the files of a folder over HTTP
' on 127.0.0.1: UpdateServer.exe FOLDER [PORT]. A request is answered with the file of the
' folder named by the last part of its path, whatever host it was sent for, so the programs reach
' it through the http_proxy environment variable with their URLs as written. (HttpListener turns
' away a request for another host, hence the plain TcpListener.)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer
    Sub Main(ByVal Args As String())
        Dim Folder As String = Args(0)
        Dim Listener As New TcpListener(IPAddress.Loopback, If(Args.Length > 1, CInt(Args(1)), 8731))
        Listener.Start()
        Console.WriteLine("Serving " & Folder & " on " & Listener.LocalEndpoint.ToString())
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient(), Stream As NetworkStream = Client.GetStream()
                Dim Reader As New StreamReader(Stream, Encoding.ASCII)
                ' "GET http://host/multicopy/update.ver HTTP/1.1", then headers up to a blank line.
                Dim RequestLine As String = Reader.ReadLine()
                Do While Reader.ReadLine() <> ""
                Loop
                Console.WriteLine(RequestLine)
                Dim Target As String = RequestLine.Split(" "c)(1)
                Dim FilePath As String = Path.Combine(Folder, Path.GetFileName(New Uri(New Uri("http://localhost/"), Target).AbsolutePath))
                Dim Body As Byte() = If(File.Exists(FilePath), File.ReadAllBytes(FilePath), New Byte() {})
                Dim Head As Byte() = Encoding.ASCII.GetBytes(If(File.Exists(FilePath), "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf & _
                    "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                Stream.Write(Head, 0, Head.Length)
                Stream.Write(Body, 0, Body.Length)
            End Using
        Loop
    End Sub
End Module
