' Stand-in for the builder's run-time library: the web browser (runW). Mono's WebBrowser has no
' engine here, so this plain control fetches a page over HTTP, shows its text with its links,
' follows them and keeps the history, and raises the WebBrowser's events.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Public Class runW
    Inherits LinkLabel
    Public MyObj As Object
    Public ReadOnly Props As runWProps
    Public Event StatusTextChanged As EventHandler
    Public Event NewWindow As CancelEventHandler
    Public Event CanGoBackChanged As EventHandler
    Public Event CanGoForwardChanged As EventHandler
    ''' <summary>The link that the program last saw in the status text; WebBrowser_NewWindowNado opens it.</summary>
    Public lastLink As String
    ''' <summary>The page Home opens: a setting of this stand-in, the stand-in web server's start page.</summary>
    Friend Const HomePage As String = "http://start-page.example/"
    Private ReadOnly history As New List(Of String)
    Private current As Integer = -1
    Private status As String = ""
    Private source As String = ""
    Private ReadOnly newWindowLinks As New List(Of Link)

    Public Sub New()
        Props = New runWProps(Me)
        AutoSize = False
        BackColor = Color.White
        SetStyle(ControlStyles.Selectable, False)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub

    ''' <summary>The link under the pointer, "" when there is none.</summary>
    Public ReadOnly Property StatusText As String
        Get
            Return status
        End Get
    End Property

    Friend ReadOnly Property Address As String
        Get
            Return If(current < 0, "", history(current))
        End Get
    End Property

    Friend ReadOnly Property DocumentText As String
        Get
            Return source
        End Get
    End Property

    Friend ReadOnly Property CanGoBack As Boolean
        Get
            Return current > 0
        End Get
    End Property

    Friend ReadOnly Property CanGoForward As Boolean
        Get
            Return current < history.Count - 1
        End Get
    End Property

    ''' <summary>Opens an address as it is typed ("start-page.example" is http://start-page.example).</summary>
    Friend Sub Navigate(address As String)
        If Not address.Contains("://") Then address = "http://" & address
        history.RemoveRange(current + 1, history.Count - current - 1)
        history.Add(address)
        Visit(history.Count - 1)
    End Sub

    ''' <summary>Moves through the history by some steps (0 for the page shown), if there is a page there.</summary>
    Friend Sub Travel(steps As Integer)
        If current + steps >= 0 AndAlso current + steps < history.Count Then Visit(current + steps)
    End Sub

    ''' <summary>Shows the page at this place in the history, fetched anew.</summary>
    Private Sub Visit(index As Integer)
        Dim back As Boolean = CanGoBack, forward As Boolean = CanGoForward
        current = index
        Try
            Dim request As WebRequest = WebRequest.Create(history(index))
            request.Timeout = 10000
            Using response As WebResponse = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
                ShowDocument(reader.ReadToEnd(), response.ResponseUri)
            End Using
        Catch ex As Exception When TypeOf ex Is WebException OrElse TypeOf ex Is UriFormatException
            ShowDocument(WebUtility.HtmlEncode("The page " & history(index) & " cannot be shown: " & ex.Message), Nothing)
        End Try
        If back <> CanGoBack Then RaiseEvent CanGoBackChanged(Me, EventArgs.Empty)
        If forward <> CanGoForward Then RaiseEvent CanGoForwardChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Shows a document's text; its links, made absolute against the page's address, can be followed.</summary>
    Friend Sub ShowDocument(html As String, page As Uri)
        source = html
        Dim shown As New StringBuilder
        Dim found As New List(Of Object())
        Dim href As String = Nothing, target As String = "", start As Integer
        html = Regex.Replace(html, "(?is)<(head|script|style)\b.*?</\1\s*>|<!--.*?-->", "")
        For Each m As Match In Regex.Matches(html, "<(/?)(\w+)([^>]*)>|<[^>]*>|[^<]+")
            Dim tag As String = LCase(m.Groups(2).Value)
            If Not m.Value.StartsWith("<") Then
                Dim piece As String = Regex.Replace(WebUtility.HtmlDecode(m.Value), "\s+", " ")
                If shown.Length = 0 OrElse shown(shown.Length - 1) = vbLf Then piece = piece.TrimStart()
                shown.Append(piece)
            ElseIf tag = "a" AndAlso m.Groups(1).Value = "" Then
                href = Attribute(m.Groups(3).Value, "href")
                target = Attribute(m.Groups(3).Value, "target")
                start = shown.Length
            ElseIf tag = "a" AndAlso href IsNot Nothing Then
                Dim link As Uri = Nothing
                If shown.Length > start AndAlso (page IsNot Nothing AndAlso Uri.TryCreate(page, href, link) OrElse
                                                 Uri.TryCreate(href, UriKind.Absolute, link)) Then
                    found.Add(New Object() {start, shown.Length - start, link.AbsoluteUri, LCase(target) = "_blank"})
                End If
                href = Nothing
            ElseIf Regex.IsMatch(tag, "^(br|p|div|h\d|li|tr|table|ul|ol|title)$") AndAlso shown.Length > 0 AndAlso shown(shown.Length - 1) <> vbLf Then
                shown.Append(vbLf)
            End If
        Next
        Text = shown.ToString().TrimEnd()
        Links.Clear()
        newWindowLinks.Clear()
        For Each l As Object() In found
            Dim link As Link = Links.Add(CInt(l(0)), CInt(l(1)), l(2))
            If CBool(l(3)) Then newWindowLinks.Add(link)
        Next
    End Sub

    Private Shared Function Attribute(tag As String, name As String) As String
        Dim m As Match = Regex.Match(tag, "(?i)\b" & name & "\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+))")
        Return WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value)
    End Function

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim link As Link = PointInLink(e.X, e.Y)
        SetStatus(If(link Is Nothing, "", CStr(link.LinkData)))
    End Sub

    ' Mono's LinkLabel keeps the index of the link last clicked or focused when the links change,
    ' and then fails on the next click; this control takes no focus and follows a click itself.
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        Dim link As Link = PointInLink(e.X, e.Y)
        If e.Button = MouseButtons.Left AndAlso link IsNot Nothing Then OnLinkClicked(New LinkLabelLinkClickedEventArgs(link))
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        SetStatus("")
    End Sub

    Private Sub SetStatus(text As String)
        If text = status Then Return
        status = text
        RaiseEvent StatusTextChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A link follows in this browser; one that asks for a new window raises NewWindow, whose
    ''' handler may open it here. This stand-in opens no second window.
    ''' </summary>
    Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
        MyBase.OnLinkClicked(e)
        If newWindowLinks.Contains(e.Link) Then
            RaiseEvent NewWindow(Me, New CancelEventArgs)
        Else
            Navigate(CStr(e.Link.LinkData))
        End If
    End Sub
End Class

Public Class runWProps
    Inherits ControlProps
    Private ReadOnly w As runW

    Public Sub New(w As runW)
        MyBase.New(w)
        Me.w = w
    End Sub

    ' Settings of the browser engine that this stand-in only keeps.
    Public Property AllowNavigation As String
    Public Property AllowWebBrowserDrop As String
    Public Property Cookie As String
    Public Property DocumentEncoding As String
    Public Property isWebBrowserContextMunuEnabled As String
    Public Property ScriptErrorsSuppressed As String
    Public Property ScrollBarsEnabled As String
    Public Property WebBrowserShortcutsEnabled As String

    ''' <summary>"InCurrentBrowser": WebBrowser_NewWindowNado opens a new window's link in this browser.</summary>
    Public Property OpenNewWindowLink As String

    ''' <summary>The address shown; setting one opens it ("Nothing" opens none).</summary>
    Public Property Url As String
        Get
            Return w.Address
        End Get
        Set(v As String)
            If v <> "" AndAlso UCase(v) <> "NOTHING" Then w.Navigate(v)
        End Set
    End Property

    ''' <summary>The document's HTML; setting it shows that document.</summary>
    Public Property Documenttext As String
        Get
            Return w.DocumentText
        End Get
        Set(v As String)
            w.ShowDocument(v, Nothing)
        End Set
    End Property

    Public ReadOnly Property Statustext As String
        Get
            Return w.StatusText
        End Get
    End Property

    Public ReadOnly Property Cangoback As String
        Get
            Return YesNo(w.CanGoBack)
        End Get
    End Property

    Public ReadOnly Property Cangoforward As String
        Get
            Return YesNo(w.CanGoForward)
        End Get
    End Property

    Public Sub Goback()
        w.Travel(-1)
    End Sub

    Public Sub Goforward()
        w.Travel(1)
    End Sub

    Public Sub Gohome()
        w.Navigate(runW.HomePage)
    End Sub

    ''' <summary>Shows the page again; this stand-in keeps no cache, so every refresh is complete.</summary>
    Public Sub Refreshpage(Optional mode As String = "")
        w.Travel(0)
    End Sub
End Class
