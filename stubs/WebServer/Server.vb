' Stand-in for the web sites that the programs name, which cannot be reached from here: a small
' HTTP server on 127.0.0.1 that the programs reach as their proxy (http_proxy). It answers each
' request from its host and path: the files of sites/<host>, pages at once and other files (a
' download) slowly, a piece every half second, as over a slow line.
' Start: WebServer.exe [port]. It prints the port it listens on, and ends when its input ends.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Server
    Private ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 0))
        listener.Start()
        Console.WriteLine(CType(listener.LocalEndpoint, IPEndPoint).Port)
        Dim accept As New Thread(
            Sub()
                Do
                    Dim client As TcpClient = listener.AcceptTcpClient()
                    Dim worker As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                    worker.Start()
                Loop
            End Sub) With {.IsBackground = True}
        accept.Start()
        Console.In.ReadToEnd()
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Try
                Dim stream As NetworkStream = client.GetStream()
                Answer(New Request(stream)).Send(stream)
            Catch ex As IOException
                ' The program went away before its answer was sent, as a cancelled download does.
            End Try
        End Using
    End Sub

    ''' <summary>The answer to a request: a file of the host's folder (index.html for a folder).</summary>
    Private Function Answer(r As Request) As Reply
        Dim site As String = Path.Combine(Folder, "sites", r.Url.Host)
        If Not Directory.Exists(site) Then Return New Reply("502 Bad Gateway", "No server answers for " & r.Url.Host & ".")
        Dim file As String = Path.Combine(site, Uri.UnescapeDataString(r.Url.AbsolutePath).TrimStart("/"c))
        If Directory.Exists(file) Then file = Path.Combine(file, "index.html")
        If Not IO.File.Exists(file) Then Return New Reply("404 Not Found", "There is no " & r.Url.AbsolutePath & " on " & r.Url.Host & ".")
        Return New Reply(IO.File.ReadAllBytes(file), Path.GetExtension(file))
    End Function
End Module

''' <summary>A request as the proxy receives it: the method, the full address, the headers and the body.</summary>
Class Request
    Public ReadOnly Method As String
    Public ReadOnly Url As Uri
    Public ReadOnly Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Body As String = ""

    Public Sub New(stream As Stream)
        Dim head As New StringBuilder
        Do Until head.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Exit Do
            head.Append(ChrW(b))
        Loop
        Dim lines As String() = head.ToString().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        If lines.Length = 0 Then Throw New IOException("The connection closed before a request came.")
        Dim first As String() = lines(0).Split(" "c)
        For Each line As String In lines.Skip(1)
            Dim colon As Integer = line.IndexOf(":"c)
            If colon > 0 Then Headers(line.Substring(0, colon)) = line.Substring(colon + 1).Trim()
        Next
        Method = first(0)
        Url = New Uri(If(first(1).StartsWith("/"), "http://" & Headers("Host") & first(1), first(1)))
        If Headers.ContainsKey("Content-Length") Then
            Dim data(CInt(Headers("Content-Length")) - 1) As Byte
            Dim got As Integer
            Do While got < data.Length
                Dim n As Integer = stream.Read(data, got, data.Length - got)
                If n = 0 Then Exit Do
                got += n
            Loop
            Body = Encoding.UTF8.GetString(data, 0, got)
        End If
    End Sub
End Class

''' <summary>An answer: its status, headers and body.</summary>
Class Reply
    Public ReadOnly Status As String
    Public ReadOnly Headers As New List(Of String)
    Private ReadOnly body As Byte()
    Private ReadOnly piece As Integer

    ''' <summary>A page with a title and some HTML.</summary>
    Public Sub New(status As String, html As String)
        Me.Status = status
        body = Encoding.UTF8.GetBytes("<html><head><title>" & status & "</title></head><body>" & html & "</body></html>")
        piece = body.Length
        Headers.Add("Content-Type: text/html; charset=utf-8")
    End Sub

    ''' <summary>A file's content.</summary>
    Public Sub New(content As Byte(), extension As String)
        Status = "200 OK"
        body = content
        Select Case LCase(extension)
            Case ".html", ".htm" : Headers.Add("Content-Type: text/html; charset=utf-8")
            Case ".txt" : Headers.Add("Content-Type: text/plain; charset=utf-8")
            Case Else
                Headers.Add("Content-Type: application/octet-stream")
                piece = 256
        End Select
        If piece = 0 Then piece = body.Length
    End Sub

    Public Sub Send(stream As Stream)
        Dim head As String = "HTTP/1.1 " & Status & vbCrLf & String.Join(vbCrLf, Headers) & vbCrLf &
            "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        stream.Write(Encoding.ASCII.GetBytes(head), 0, head.Length)
        For at As Integer = 0 To body.Length - 1 Step Math.Max(1, piece)
            If at > 0 Then Thread.Sleep(500)
            stream.Write(body, at, Math.Min(piece, body.Length - at))
        Next
    End Sub
End Class
