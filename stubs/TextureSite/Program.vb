' Stand-in for the texture site (http://texture-site.example/train_texture/...), which cannot be
' reached here. It serves the files under site/ beside this program over HTTP on 127.0.0.1 at the
' port given on the command line, by the path of the requested URL, and answers 404 for a missing
' file. LanraVio reaches it through the http_proxy setting (tests: WebRequest.DefaultWebProxy), so
' a request line carries the absolute URL: GET http://texture-site.example/a/b.xml HTTP/1.1
Module Program
    Sub Main(args() As String)
        Dim root = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "site")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("texture site stand-in on 127.0.0.1:" & args(0))
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New IO.StreamReader(stream, Text.Encoding.ASCII)
                Dim requestLine = reader.ReadLine()
                Do While Not String.IsNullOrEmpty(reader.ReadLine())
                Loop
                If requestLine Is Nothing Then Continue Do
                Dim path = New Uri(New Uri("http://localhost/"), requestLine.Split(" "c)(1)).AbsolutePath
                Dim file = IO.Path.Combine(root, Uri.UnescapeDataString(path).TrimStart("/"c))
                Dim found = IO.File.Exists(file)
                Dim body = If(found, IO.File.ReadAllBytes(file), Text.Encoding.ASCII.GetBytes("not found"))
                Dim status = If(found, "200 OK", "404 Not Found")
                Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
                Console.WriteLine(status & " " & path)
            End Using
        Loop
    End Sub
End Module
