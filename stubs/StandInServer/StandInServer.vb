''' <summary>
''' Stand-in for the download hosts, which can't be reached here. It is an HTTP proxy
''' on loopback that answers "GET http://host/path" from the file FOLDER/host/path: 200 with
''' Content-Length and Last-Modified, or a real 404 for anything it doesn't hold (HTTPS tunnels
''' included). Clients that close early (the program's FileExists, a cancelled download) are
''' borne.
'''   mono StandInServer.exe FOLDER PORT [BYTES_PER_SECOND]
''' then start the program with http_proxy=http://127.0.0.1:PORT/. BYTES_PER_SECOND slows the
''' bodies down, so that a download can be watched and cancelled.
''' </summary>
Public Class StandInServer
    Private ReadOnly Folder As String
    Private ReadOnly BytesPerSecond As Integer
    Private ReadOnly Listener As System.Net.Sockets.TcpListener

    ''' <summary>Port 0 takes a free port; Port tells which after Start.</summary>
    Public Sub New(ByVal folder As String, ByVal port As Integer, Optional ByVal bytesPerSecond As Integer = 0)
        Me.Folder = System.IO.Path.GetFullPath(folder)
        Me.BytesPerSecond = bytesPerSecond
        Listener = New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, port)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, System.Net.IPEndPoint).Port
        End Get
    End Property

    Public Sub Start()
        Listener.Start()
        Dim acceptor As New System.Threading.Thread(AddressOf AcceptClients)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Public Sub [Stop]()
        Listener.Stop()
    End Sub

    Private Sub AcceptClients()
        Try
            Do
                Dim worker As New System.Threading.Thread(AddressOf Serve)
                worker.IsBackground = True
                worker.Start(Listener.AcceptTcpClient())
            Loop
        Catch ex As System.Net.Sockets.SocketException
            ' Stop was called
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>One request per connection, answered with Connection: close.</summary>
    Private Sub Serve(ByVal client As Object)
        Using connection As System.Net.Sockets.TcpClient = CType(client, System.Net.Sockets.TcpClient)
            Try
                Dim stream As System.Net.Sockets.NetworkStream = connection.GetStream()
                Dim reader As New System.IO.StreamReader(stream, System.Text.Encoding.ASCII)
                Dim requestLine As String = reader.ReadLine()
                If requestLine Is Nothing Then Exit Sub
                Do While reader.ReadLine() <> ""
                Loop
                Dim parts() As String = requestLine.Split(" "c)
                Dim file As String = ""
                If parts.Length = 3 AndAlso parts(1).StartsWith("http://") Then
                    Dim target As New Uri(parts(1))
                    file = System.IO.Path.GetFullPath(System.IO.Path.Combine(Folder, target.Host,
                                                  Uri.UnescapeDataString(target.AbsolutePath).TrimStart("/"c)))
                End If
                Dim length As Long = 0
                Dim head As String
                If file <> "" AndAlso file.StartsWith(Folder) AndAlso System.IO.File.Exists(file) Then
                    length = New System.IO.FileInfo(file).Length
                    head = "HTTP/1.1 200 OK" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf &
                           "Last-Modified: " & System.IO.File.GetLastWriteTimeUtc(file).ToString("R") & vbCrLf
                Else
                    head = "HTTP/1.1 404 Not Found" & vbCrLf
                End If
                Console.WriteLine(requestLine & " -> " & head.Substring(9, 3) & " " & length)
                Dim headBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(
                    head & "Content-Length: " & length & vbCrLf & "Connection: close" & vbCrLf & "Proxy-Connection: close" & vbCrLf & vbCrLf)
                stream.Write(headBytes, 0, headBytes.Length)
                If length > 0 Then
                    Using body As System.IO.FileStream = System.IO.File.OpenRead(file)
                        Dim chunk(If(BytesPerSecond > 0, Math.Max(1, BytesPerSecond \ 10), 65536) - 1) As Byte
                        Dim count As Integer = body.Read(chunk, 0, chunk.Length)
                        Do While count > 0
                            stream.Write(chunk, 0, count)
                            If BytesPerSecond > 0 Then System.Threading.Thread.Sleep(100)
                            count = body.Read(chunk, 0, chunk.Length)
                        Loop
                    End Using
                End If
            Catch ex As System.IO.IOException
                ' the client closed early
            Catch ex As ObjectDisposedException
            End Try
        End Using
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.WriteLine("usage: mono StandInServer.exe FOLDER PORT [BYTES_PER_SECOND]")
            Environment.Exit(2)
        End If
        Dim server As New StandInServer(args(0), CInt(args(1)), If(args.Length > 2, CInt(args(2)), 0))
        server.Start()
        Console.WriteLine("Stand-in serving " & server.Folder & " as proxy http://127.0.0.1:" & server.Port & "/")
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Class
