' Stand-in for the web sites that the programs name, which cannot be reached from here: a small
' HTTP server on 127.0.0.1 that the programs reach as their proxy (http_proxy), and through it
' the https sites, whose tunnel it answers as the site under the certificate it is given (made by
' certificate.sh, whose authority the programs trust). It answers each
' request from its host and path: the files of sites/<host>, pages at once and other files (a
' download) slowly, a piece every half second, as over a slow line; and the pages of the mail
' service at win.mail.ru, computed from its accounts and letters in mail/.
' Start: WebServer.exe [port [certificate]]. It prints the port it listens on, and ends when its
' input ends.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module Server
    Private ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly Sessions As New Dictionary(Of String, Session)
    Private Certificate As X509Certificate2

    Sub Main(args As String())
        If args.Length > 1 Then Certificate = New X509Certificate2(args(1), "")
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
                Dim stream As Stream = client.GetStream()
                Dim r As New Request(stream)
                If r.Method = "CONNECT" Then
                    ' An https address: the tunnel is answered as the site, whose request comes through it.
                    Dim open As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    stream.Write(open, 0, open.Length)
                    Dim tls As New SslStream(stream)
                    tls.AuthenticateAsServer(Certificate)
                    stream = tls
                    r = New Request(stream, "https")
                End If
                Answer(r).Send(stream)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is AggregateException OrElse TypeOf ex Is AuthenticationException
                ' The program went away before its answer was sent, as a cancelled download does
                ' (Mono's TLS stream throws an AggregateException for it), or did not trust the
                ' certificate.
            End Try
        End Using
    End Sub

    ''' <summary>The answer to a request: a file of the host's folder (index.html for a folder).</summary>
    Private Function Answer(r As Request) As Reply
        If r.Url.Host = "win.mail.ru" Then Return Mail(r)
        Dim site As String = Path.Combine(Folder, "sites", r.Url.Host)
        If Not Directory.Exists(site) Then Return New Reply("502 Bad Gateway", "No server answers for " & r.Url.Host & ".")
        Dim file As String = Path.Combine(site, Uri.UnescapeDataString(r.Url.AbsolutePath).TrimStart("/"c))
        If Directory.Exists(file) Then file = Path.Combine(file, "index.html")
        If Not IO.File.Exists(file) Then Return New Reply("404 Not Found", "There is no " & r.Url.AbsolutePath & " on " & r.Url.Host & ".")
        Return New Reply(IO.File.ReadAllBytes(file), Path.GetExtension(file))
    End Function

    ''' <summary>
    ''' The mail service. auth checks the login, password and domain against mail/accounts.txt and
    ''' answers with a session cookie (Mpop) and a redirect to cookies, which sets the second cookie
    ''' (sdc) and redirects to welcome. With both cookies the account is signed in: welcome, msglist
    ''' (its inbox, the files of mail/account) and readmsg?id= (a letter). Else the sign-in page.
    ''' </summary>
    Private Function Mail(r As Request) As Reply
        Dim session As Session = Nothing
        SyncLock Sessions
            Sessions.TryGetValue(r.Cookie("Mpop"), session)
        End SyncLock
        Select Case r.Url.AbsolutePath
            Case "/cgi-bin/auth"
                Dim account As String = Field(r.Body, "Login", "&"c) & "@" & Field(r.Body, "Domain", "&"c)
                If Not IO.File.ReadAllLines(Path.Combine(Folder, "mail", "accounts.txt")).Contains(account & " " & Field(r.Body, "Password", "&"c)) Then
                    Return New Reply("200 OK", "<h1>Wrong login or password</h1><p>There is no mailbox " & WebUtility.HtmlEncode(account) & " with this password.</p>")
                End If
                Dim id As String = Guid.NewGuid().ToString("N")
                SyncLock Sessions
                    Sessions(id) = New Session With {.Account = account}
                End SyncLock
                Return Redirect("cookies", "Signing in " & account, "Mpop=" & id)
            Case "/cgi-bin/cookies"
                If session IsNot Nothing Then
                    session.Check = Guid.NewGuid().ToString("N")
                    Return Redirect("welcome", "Cookies set for " & session.Account, "sdc=" & session.Check)
                End If
        End Select
        If session Is Nothing OrElse session.Check = "" OrElse session.Check <> r.Cookie("sdc") Then
            Return New Reply(IO.File.ReadAllBytes(Path.Combine(Folder, "sites", "mail.ru", "index.html")), ".html")
        End If
        Dim box As String = Path.Combine(Folder, "mail", session.Account)
        Select Case r.Url.AbsolutePath
            Case "/cgi-bin/welcome"
                Return New Reply("200 OK", "<h1>Welcome, " & session.Account & "</h1><p>" & Directory.GetFiles(box).Length & " letters in the inbox.</p>")
            Case "/cgi-bin/msglist"
                Dim list As New StringBuilder("<h1>Inbox of " & session.Account & "</h1>")
                For Each file As String In Directory.GetFiles(box).OrderBy(Function(f) f)
                    Dim letter As Dictionary(Of String, String) = Read(file)
                    list.Append("<p><a href=""https://win.mail.ru/cgi-bin/readmsg?id=" & Path.GetFileNameWithoutExtension(file) & """>" &
                                letter("Subject") & "</a> from " & letter("From") & ", " & letter("Date") & "</p>")
                Next
                Return New Reply("200 OK", list.ToString())
            Case "/cgi-bin/readmsg"
                Dim file As String = Path.Combine(box, Path.GetFileName(Field(r.Url.Query.TrimStart("?"c), "id", "&"c)) & ".txt")
                If Not IO.File.Exists(file) Then Return New Reply("404 Not Found", "<h1>There is no such letter</h1>")
                Dim letter As Dictionary(Of String, String) = Read(file)
                Return New Reply("200 OK", "<h1>" & letter("Subject") & "</h1><p>From: " & letter("From") & "<br>Date: " & letter("Date") & "</p><p>" & letter("") & "</p>")
        End Select
        Return New Reply("404 Not Found", "There is no " & r.Url.AbsolutePath & " on " & r.Url.Host & ".")
    End Function

    Private Function Redirect(page As String, title As String, cookie As String) As Reply
        Dim target As String = "https://win.mail.ru/cgi-bin/" & page
        Dim reply As New Reply("302 Found", "<h1>" & title & "</h1><p>Go on to <a href=""" & target & """>" & target & "</a></p>")
        reply.Headers.Add("Location: " & target)
        reply.Headers.Add("Set-Cookie: " & cookie & "; path=/")
        Return reply
    End Function

    ''' <summary>A letter's headers (From, Subject, Date) and, under "", its text, each as HTML.</summary>
    Private Function Read(file As String) As Dictionary(Of String, String)
        Dim letter As New Dictionary(Of String, String)
        Dim lines As String() = IO.File.ReadAllLines(file).Select(AddressOf WebUtility.HtmlEncode).ToArray()
        Dim blank As Integer = Array.IndexOf(lines, "")
        For Each line As String In lines.Take(blank)
            letter(line.Substring(0, line.IndexOf(":"c))) = line.Substring(line.IndexOf(":"c) + 1).Trim()
        Next
        letter("") = String.Join("<br>", lines.Skip(blank + 1))
        Return letter
    End Function

    ''' <summary>A field of a form, a query or cookies ("a=1&amp;b=2"); "" when it is not there.</summary>
    Friend Function Field(text As String, name As String, separator As Char) As String
        For Each pair As String In text.Split(separator)
            Dim parts As String() = pair.Trim().Split({"="c}, 2)
            If parts.Length = 2 AndAlso parts(0) = name Then Return Uri.UnescapeDataString(parts(1).Replace("+", " "))
        Next
        Return ""
    End Function
End Module

''' <summary>A signed-in visit of the mail service: its account, and the check its second cookie carries.</summary>
Class Session
    Public Account As String
    Public Check As String = ""
End Class

''' <summary>A request as the proxy receives it: the full address, the headers and the body.</summary>
Class Request
    Public ReadOnly Method As String
    Public ReadOnly Url As Uri
    Public ReadOnly Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Body As String = ""

    ''' <summary>Reads a request; one that names only its path is for Host under scheme (inside an https tunnel).</summary>
    Public Sub New(stream As Stream, Optional scheme As String = "http")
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
        Url = New Uri(If(Method = "CONNECT", "https://" & first(1), If(first(1).StartsWith("/"), scheme & "://" & Headers("Host") & first(1), first(1))))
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

    Public Function Cookie(name As String) As String
        Return If(Headers.ContainsKey("Cookie"), Field(Headers("Cookie"), name, ";"c), "")
    End Function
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
            Case ".html" : Headers.Add("Content-Type: text/html; charset=utf-8")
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
