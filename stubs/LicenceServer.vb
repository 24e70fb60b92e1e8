' Stand-in for the licence server that Form1_Load asks (http://updates.example/npctxt.txt).
' The real server can't be had; this one always refuses: it answers every HTTP request with
' "False". It listens on 127.0.0.1 at the port given as its argument, and the program reaches
' it as its HTTP proxy (http_proxy).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module LicenceServer
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        While True
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim requestLine = reader.ReadLine()
                If String.IsNullOrEmpty(requestLine) Then Continue While
                While Not String.IsNullOrEmpty(reader.ReadLine())
                End While
                Dim answer = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: 5" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "False")
                stream.Write(answer, 0, answer.Length)
                Console.WriteLine("Answered ""False"" to " & requestLine)
            End Using
        End While
    End Sub
End Module
