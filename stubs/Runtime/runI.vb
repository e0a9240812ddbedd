' Stand-in for the builder's run-time library: the Internet object (runI), which downloads a file
' over HTTP with progress, pause, resume and cancel, and sends queries, keeping the cookies that
' their answers set.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Class runI
    Inherits System.Windows.Forms.Panel
    Public MyObj As Object
    Public ReadOnly Props As runIProps
    ''' <summary>The answer has come: a query's text, or a complete download's file, in Resultquery.</summary>
    Public Event ReceivedResponse As EventHandler
    Public Event ReceiveProgress As EventHandler(Of WinsockReceiveProgressEventArgs)
    ''' <summary>A download has ended without its file: cancelled, or the server did not answer.</summary>
    Public Event DownloadCancelled As EventHandler
    ''' <summary>The download that runs; Nothing when none does.</summary>
    Private running As WebRequest
    Private cookies As New CookieContainer

    Public Sub New()
        Props = New runIProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub

    ''' <summary>A request to an address with the object's settings.</summary>
    Private Function Prepare(url As String) As HttpWebRequest
        Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
        If Props.Accept <> "" Then request.Accept = Props.Accept
        If Props.UserAgent <> "" Then request.UserAgent = Props.UserAgent
        If Props.UrlReferer <> "" Then request.Referer = Props.UrlReferer
        If Props.LanguagePage <> "" Then request.Headers(HttpRequestHeader.AcceptLanguage) = Props.LanguagePage
        If Props.ProxyIp <> "" Then request.Proxy = New WebProxy(Props.ProxyIp, CInt(ToDouble(Props.ProxyPort)))
        request.KeepAlive = DaOrNet(Props.KeepAlive)
        request.AllowAutoRedirect = DaOrNet(Props.AllowAutoRedirect)
        If ToDouble(Props.TimeOut) > 0 Then
            request.Timeout = CInt(ToDouble(Props.TimeOut))
            request.ReadWriteTimeout = request.Timeout
        End If
        Return request
    End Function

    Private Function PageEncoding() As Encoding
        Return If(Props.EncodingPage = "", Encoding.UTF8, Encoding.GetEncoding(Props.EncodingPage))
    End Function

    ''' <summary>
    ''' Sends Contentquery to Urltogo with Httpmethod and the cookies kept; the answer's text goes
    ''' to Resultquery and its redirect, if any, to Urlredirect. ReceivedResponse follows.
    ''' </summary>
    Friend Sub Query()
        Try
            Dim request As HttpWebRequest = Prepare(Props.Urltogo)
            request.Method = Props.Httpmethod
            request.CookieContainer = cookies
            If Props.Contentquery <> "" AndAlso UCase(request.Method) <> "GET" Then
                Dim body As Byte() = PageEncoding().GetBytes(Props.Contentquery)
                request.ContentType = Props.ContentType
                request.ContentLength = body.Length
                Using stream As Stream = request.GetRequestStream()
                    stream.Write(body, 0, body.Length)
                End Using
            End If
            Dim response As WebResponse
            Try
                response = request.GetResponse()
            Catch ex As WebException When ex.Response IsNot Nothing
                response = ex.Response
            End Try
            Using response
                Using reader As New StreamReader(response.GetResponseStream(), PageEncoding())
                    Dim location As String = response.Headers("Location")
                    Props.Urlredirect = If(location Is Nothing, "", New Uri(response.ResponseUri, location).AbsoluteUri)
                    Props.Resultquery = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception When TypeOf ex Is WebException OrElse TypeOf ex Is UriFormatException
            Props.Urlredirect = ""
            Props.Resultquery = ex.Message
        End Try
        RaiseEvent ReceivedResponse(Me, EventArgs.Empty)
    End Sub

    Friend Sub ClearCookies()
        cookies = New CookieContainer
    End Sub

    ''' <summary>Starts downloading a file into PathForDownloads (a temporary file if none).</summary>
    Friend Sub Download(url As String)
        Props.Urltogo = url
        Props.FileDownloading = "Yes"
        Dim request As HttpWebRequest = Prepare(url)
        Dim file As String = If(Props.PathForDownloads = "", Path.GetTempFileName(),
            Path.Combine(FullPath(Props.PathForDownloads), Path.GetFileName(request.RequestUri.LocalPath)))
        running = request
        Dim worker As New Thread(Sub() Receive(request, file)) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>Stops the download that runs; DownloadCancelled follows.</summary>
    Friend Sub Cancel()
        Dim request As WebRequest = running
        running = Nothing
        If request IsNot Nothing Then request.Abort()
    End Sub

    ''' <summary>Receives the file, BufferSize bytes at a time, waiting while DownloadPause is "Yes".</summary>
    Private Sub Receive(request As WebRequest, file As String)
        Dim complete As Boolean
        Try
            Using response As WebResponse = request.GetResponse(), input As Stream = response.GetResponseStream(), output As Stream = IO.File.Create(file)
                Dim buffer(Math.Max(1, CInt(ToDouble(Props.BufferSize))) - 1) As Byte
                Dim total As Long = response.ContentLength, received As Long, percent As Integer = -1
                Do While request Is running
                    If DaOrNet(Props.DownloadPause) Then
                        Thread.Sleep(100)
                        Continue Do
                    End If
                    Dim n As Integer = input.Read(buffer, 0, buffer.Length)
                    ' The stream's end: the file is whole if all that the server announced has come.
                    complete = n = 0 AndAlso (total < 0 OrElse received = total)
                    If n = 0 Then Exit Do
                    output.Write(buffer, 0, n)
                    received += n
                    If total > 0 AndAlso received * 100 \ total <> percent Then
                        percent = CInt(received * 100 \ total)
                        Dim e As New WinsockReceiveProgressEventArgs(percent)
                        BeginInvoke(Sub() RaiseEvent ReceiveProgress(Me, e))
                    End If
                Loop
            End Using
        Catch ex As Exception When TypeOf ex Is WebException OrElse TypeOf ex Is IOException
        End Try
        BeginInvoke(Sub() Ended(request, file, complete))
    End Sub

    ''' <summary>On the program's thread: the file is kept if it came whole and was not cancelled meanwhile.</summary>
    Private Sub Ended(request As WebRequest, file As String, complete As Boolean)
        complete = complete AndAlso request Is running
        If request Is running Then running = Nothing
        If running Is Nothing Then Props.FileDownloading = "No"
        If complete Then
            Props.Resultquery = file
            RaiseEvent ReceivedResponse(Me, EventArgs.Empty)
        Else
            IO.File.Delete(file)
            RaiseEvent DownloadCancelled(Me, EventArgs.Empty)
        End If
    End Sub
End Class

''' <summary>How much of a download has come.</summary>
Public Class WinsockReceiveProgressEventArgs
    Inherits EventArgs
    Public ReadOnly Percent As Integer

    Public Sub New(percent As Integer)
        Me.Percent = percent
    End Sub
End Class

Public Class runIProps
    Inherits ControlProps
    Private ReadOnly i As runI

    Public Sub New(i As runI)
        MyBase.New(i)
        Me.i = i
    End Sub

    ''' <summary>The address of the query or download.</summary>
    Public Property Urltogo As String = ""
    ''' <summary>The answer: a query's text, or the downloaded file's path.</summary>
    Public Property Resultquery As String = ""
    ''' <summary>"Yes" holds the download where it is; "No" lets it go on.</summary>
    Public Property DownloadPause As String = "No"
    ''' <summary>"Yes" while a download runs.</summary>
    Public Property FileDownloading As String = "No"
    ''' <summary>The folder the file is downloaded into; "" for a temporary file.</summary>
    Public Property PathForDownloads As String = ""
    Public Property BufferSize As String = "5000"
    ''' <summary>Milliseconds a request may wait for the server.</summary>
    Public Property TimeOut As String = "100000"
    Public Property Accept As String = ""
    Public Property UserAgent As String = ""
    Public Property UrlReferer As String = ""
    Public Property LanguagePage As String = ""
    Public Property KeepAlive As String = "Yes"
    Public Property AllowAutoRedirect As String = "Yes"
    ''' <summary>A proxy for this object's requests; "" uses the system's (http_proxy).</summary>
    Public Property ProxyIp As String = ""
    Public Property ProxyPort As String = "0"
    Public Property Httpmethod As String = "GET"
    ''' <summary>The body a query sends, of ContentType, in EncodingPage.</summary>
    Public Property Contentquery As String = ""
    Public Property ContentType As String = ""
    ''' <summary>The encoding of the pages and queries ("windows-1251"); "" for UTF-8.</summary>
    Public Property EncodingPage As String = ""
    ''' <summary>Where the last answer redirects to; "" when it does not.</summary>
    Public Property Urlredirect As String = ""
    ' Settings that this stand-in only keeps.
    Public Property TimeDelay As String
    Public Property CookiesQueries As String

    ''' <summary>Starts downloading the file at an address (the second argument is not used here).</summary>
    Public Sub Downloadfile(url As String, Optional flag As String = "No")
        i.Download(url)
    End Sub

    Public Sub Downloadcancel()
        i.Cancel()
    End Sub

    Public Sub Executequery()
        i.Query()
    End Sub

    ''' <summary>Forgets the cookies that the answers have set.</summary>
    Public Sub Clearcookie()
        i.ClearCookies()
    End Sub
End Class
