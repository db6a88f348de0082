' Stand-in for the vendor's web site (http://vendor.example), a server that can't be had here. It
' answers GET requests on 127.0.0.1 at the port given first on its command line, proxy-form ones too
' ("GET http://vendor.example/song.mp3 HTTP/1.1"), with the files of the folder given second, and 200
' for /. The program reaches it through http_proxy. (Mono's HttpListener takes proxy-form requests only
' when it listens on every address, so this reads the requests itself.)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program
    Sub Main(ByVal args As String())
        Dim folder As String = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.Error.WriteLine("vendor site stand-in on 127.0.0.1:" & args(0) & ", serving " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim request As String() = (reader.ReadLine() & "").Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Console.Error.WriteLine(String.Join(" ", request))
                Dim status As String = "404 Not Found"
                Dim body As Byte() = New Byte() {}
                If request.Length = 3 AndAlso request(0) = "GET" Then
                    Dim target As New Uri(New Uri("http://vendor.example/"), request(1))
                    Dim file As String = Path.GetFullPath(Path.Combine(folder, Uri.UnescapeDataString(target.AbsolutePath).TrimStart("/"c)))
                    If target.AbsolutePath = "/" Then
                        status = "200 OK"
                    ElseIf file.StartsWith(folder) AndAlso System.IO.File.Exists(file) Then
                        status = "200 OK"
                        body = System.IO.File.ReadAllBytes(file)
                    End If
                End If
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
