' Stand-in for the configurator's update server (www.renvitor.example), which can't be had.
' It listens on 127.0.0.1 only and serves the files of a folder by the request URL's path, 404
' where there is none. The program reaches it as its HTTP proxy, so requests come in proxy form
' ("GET http://www.renvitor.example/bukkitconf/Last.ver HTTP/1.1"); plain paths are served too.
' Each answer closes its connection; Mono reads that from Proxy-Connection when it talks to a proxy.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class UpdateServer

    Private ReadOnly root As String
    Private ReadOnly listener As TcpListener

    ''' <summary>Port 0 takes a free port; Port tells which.</summary>
    Public Sub New(ByVal root As String, ByVal port As Integer)
        Me.root = Path.GetFullPath(root)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim acceptor As New Thread(AddressOf AcceptAll)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub AcceptAll()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub(state) Serve(client))
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim requestLine As String = reader.ReadLine()
            Do While Not String.IsNullOrEmpty(reader.ReadLine())
            Loop
            If requestLine Is Nothing Then Return
            Dim target As String = requestLine.Split(" "c)(1)
            Dim urlPath As String = Uri.UnescapeDataString(New Uri(New Uri("http://localhost/"), target).AbsolutePath)
            Dim file As String = Path.GetFullPath(Path.Combine(root, urlPath.TrimStart("/"c)))
            Dim status As String = "200 OK"
            Dim body As Byte()
            If file.StartsWith(root) AndAlso System.IO.File.Exists(file) Then
                body = System.IO.File.ReadAllBytes(file)
            Else
                status = "404 Not Found"
                body = Encoding.ASCII.GetBytes("Not found: " & urlPath)
            End If
            Console.WriteLine(status & " " & target)
            Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
                "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf &
                "Proxy-Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

    ''' <summary>UpdateServer.exe [folder] [port]: the folder defaults to files in the current
    ''' folder, the port to 8085.</summary>
    Public Shared Sub Main(ByVal args As String())
        Dim folder As String = If(args.Length > 0, args(0), "files")
        Dim port As Integer = If(args.Length > 1, Integer.Parse(args(1)), 8085)
        Dim server As New UpdateServer(folder, port)
        Console.WriteLine("Update server stand-in: serving " & Path.GetFullPath(folder) & " on 127.0.0.1:" & server.Port)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Class
