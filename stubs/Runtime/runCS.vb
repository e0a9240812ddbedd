' Stand-in for the builder's run-time library: the ClientServer object (runCS), a panel that talks
' over TCP. As the server it listens on RemotePort, takes clients, keeps their names and passes what
' one client sends on to the others; as a client it connects to RemoteHost:RemotePort. Its combo box
' picks the role, its text box sends a line, its button a file. The role starts at Load and starts
' again when the role changes or the address, port or name is set. Every event reaches the handlers
' on the window's thread.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class runCS
    Inherits UserControl
    Public MyObj As Object
    Public ReadOnly Props As runCSProps
    Public Event ConnectionClient(sender As Object, e As WinsockConnectionRequestEventArgs)
    Public Event ConnectedToServer(sender As Object, e As WinsockConnectedEventArgs)
    Public Event CountChanged(sender As Object, e As WinsockCollectionCountChangedEventArgs)
    Public Event TextReceived As EventHandler
    Public Event SendTextComplete(sender As Object, e As WinsockSendEventArgs)
    Public Event SendFileComplete(sender As Object, e As WinsockSendEventArgs)

    Friend ReadOnly Roles As New ComboBox With {.Dock = DockStyle.Left, .Width = 70, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly Line As New TextBox With {.Dock = DockStyle.Fill}
    Friend ReadOnly SendButton As New System.Windows.Forms.Button With {.Dock = DockStyle.Right, .Width = 50, .Text = "Send"}
    Friend ReadOnly FileButton As New System.Windows.Forms.Button With {.Dock = DockStyle.Right, .Width = 50, .Text = "File..."}

    ' The server's clients, or the client's one connection to its server.
    Private ReadOnly connections As New List(Of Connection)
    Private listener As TcpListener
    Private attempt As Object
    Private started, restarting As Boolean
    Friend names As String() = {}

    Private Class Connection
        Public Client As TcpClient
        Public Writer As BinaryWriter
        Public Name As String = ""
    End Class

    Public Sub New()
        Props = New runCSProps(Me)
        Roles.Items.AddRange({"Server", "Client"})
        Controls.AddRange({Line, SendButton, FileButton, Roles})
        AddHandler Roles.SelectedIndexChanged, Sub() Props.ClientServerType = CStr(Roles.SelectedItem)
        AddHandler SendButton.Click, Sub() SendLine()
        AddHandler Line.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then SendLine()
        AddHandler FileButton.Click,
            Sub()
                Using d As New OpenFileDialog
                    StartIn(d)
                    If d.ShowDialog() = DialogResult.OK Then SendFile(d.FileName)
                End Using
            End Sub
    End Sub

    ''' <summary>Starts the role once Initial has set the properties.</summary>
    Public Sub Load()
        If Not IsHandleCreated Then CreateHandle()
        started = True
        Start()
    End Sub

    Public Sub RaiseCreate()
    End Sub

    Friend ReadOnly Property IsServer As Boolean
        Get
            Return UCase(Props.ClientServerType) = "SERVER"
        End Get
    End Property

    ''' <summary>Starts the role again once the handler that changed a setting is done.</summary>
    Friend Sub Changed()
        If Not started OrElse restarting Then Return
        restarting = True
        Post(Sub()
                 restarting = False
                 Dim had As Boolean = names.Length > 0
                 Start()
                 If had Then RaiseEvent CountChanged(Me, New WinsockCollectionCountChangedEventArgs)
             End Sub)
    End Sub

    Private Sub Start()
        Halt()
        Dim port As Integer = CInt(ToDouble(Props.RemotePort))
        If IsServer Then
            Try
                listener = New TcpListener(IPAddress.Any, port)
                listener.Start()
                Dim l As TcpListener = listener
                Run(Sub() Accept(l))
            Catch ex As SocketException
                listener = Nothing
            End Try
        Else
            Dim this As New Object
            Dim host As String = Props.RemoteHost
            attempt = this
            Run(Sub() Connect(this, host, port))
        End If
    End Sub

    ''' <summary>Stops listening and drops every connection.</summary>
    Private Sub Halt()
        Closelistener()
        attempt = Nothing
        For Each c As Connection In connections
            c.Client.Close()
        Next
        connections.Clear()
        names = {}
    End Sub

    Friend Sub Closelistener()
        If listener IsNot Nothing Then listener.Stop()
        listener = Nothing
    End Sub

    Private Sub Accept(l As TcpListener)
        Try
            Do
                Dim client As TcpClient = l.AcceptTcpClient()
                Post(Sub() Joined(l, client))
            Loop
        Catch ex As Exception
            ' Closelistener stopped it.
        End Try
    End Sub

    Private Sub Joined(l As TcpListener, client As TcpClient)
        If l IsNot listener Then
            client.Close()
            Return
        End If
        Open(client)
        RaiseEvent ConnectionClient(Me, New WinsockConnectionRequestEventArgs)
    End Sub

    Private Sub Connect(this As Object, host As String, port As Integer)
        Dim client As New TcpClient
        Try
            client.Connect(host, port)
            Post(Sub() Connected(this, client))
        Catch ex As Exception
            client.Close()
        End Try
    End Sub

    Private Sub Connected(this As Object, client As TcpClient)
        If this IsNot attempt Then
            client.Close()
            Return
        End If
        Write(Open(client), "N"c, If(Props.NameInNetwork, ""), Nothing)
        RaiseEvent ConnectedToServer(Me, New WinsockConnectedEventArgs)
    End Sub

    Private Function Open(client As TcpClient) As Connection
        Dim c As New Connection With {.Client = client, .Writer = New BinaryWriter(client.GetStream())}
        connections.Add(c)
        Run(Sub() Receive(c))
        Return c
    End Function

    ''' <summary>Reads one connection's messages: a kind (N name, L names, T text, F file), a text, a file's bytes.</summary>
    Private Sub Receive(c As Connection)
        Try
            Dim r As New BinaryReader(c.Client.GetStream())
            Do
                Dim kind As Char = r.ReadChar()
                Dim text As String = r.ReadString()
                Dim data As Byte() = If(kind = "F"c, r.ReadBytes(r.ReadInt32()), Nothing)
                Post(Sub() Received(c, kind, text, data))
            Loop
        Catch ex As Exception
            Post(Sub() Dropped(c))
        End Try
    End Sub

    Private Sub Received(c As Connection, kind As Char, text As String, data As Byte())
        If Not connections.Contains(c) Then Return
        Select Case kind
            Case "N"c
                c.Name = text
                NamesChanged()
            Case "L"c
                names = If(text = "", New String() {}, text.Split(ChrW(10)))
                RaiseEvent CountChanged(Me, New WinsockCollectionCountChangedEventArgs)
            Case "T"c
                Props.ReceivedText = text
                RaiseEvent TextReceived(Me, EventArgs.Empty)
                If IsServer Then Send("T"c, text, Nothing, Others(c))
            Case "F"c
                Dim folder As String = FullPath(If(Props.PathForDownloads = "", "Downloads", Props.PathForDownloads))
                Directory.CreateDirectory(folder)
                Dim file As String = Path.Combine(folder, Path.GetFileName(text))
                IO.File.WriteAllBytes(file, data)
                Props.ReceivedFile = file
                If IsServer Then Send("F"c, file, data, Others(c))
        End Select
    End Sub

    Private Sub Dropped(c As Connection)
        If Not connections.Remove(c) Then Return
        c.Client.Close()
        If IsServer Then
            NamesChanged()
        Else
            names = {}
            RaiseEvent CountChanged(Me, New WinsockCollectionCountChangedEventArgs)
        End If
    End Sub

    ''' <summary>The server's clients changed: it tells every client the names, then its own handlers.</summary>
    Private Sub NamesChanged()
        names = connections.Select(Function(c) c.Name).ToArray()
        For Each c As Connection In connections
            Write(c, "L"c, String.Join(ChrW(10), names), Nothing)
        Next
        RaiseEvent CountChanged(Me, New WinsockCollectionCountChangedEventArgs)
    End Sub

    Private Function Others(c As Connection) As List(Of Connection)
        Return connections.Where(Function(o) o IsNot c).ToList()
    End Function

    ''' <summary>The server sends to its clients, a client to its server.</summary>
    Friend Sub Sendto(server As Boolean, text As String)
        If server = IsServer Then Send("T"c, text, Nothing, connections.ToList())
    End Sub

    Private Sub SendLine()
        Sendto(IsServer, Line.Text)
    End Sub

    Private Sub SendFile(file As String)
        Send("F"c, file, IO.File.ReadAllBytes(file), connections.ToList())
    End Sub

    ''' <summary>Writes to each connection, then raises SendTextComplete or SendFileComplete.</summary>
    Private Sub Send(kind As Char, text As String, data As Byte(), targets As List(Of Connection))
        If targets.Count = 0 Then Return
        For Each c As Connection In targets
            Write(c, kind, If(kind = "F"c, Path.GetFileName(text), text), data)
        Next
        Post(Sub()
                 If kind = "F"c Then
                     Props.SentFile = text
                     RaiseEvent SendFileComplete(Me, New WinsockSendEventArgs)
                 Else
                     Props.SentText = text
                     RaiseEvent SendTextComplete(Me, New WinsockSendEventArgs)
                 End If
             End Sub)
    End Sub

    Private Sub Write(c As Connection, kind As Char, text As String, data As Byte())
        Try
            c.Writer.Write(kind)
            c.Writer.Write(text)
            If data IsNot Nothing Then
                c.Writer.Write(data.Length)
                c.Writer.Write(data)
            End If
            c.Writer.Flush()
        Catch ex As IOException
            ' The peer is gone; its reader drops it.
        End Try
    End Sub

    ''' <summary>Runs an action on the window's thread later; nothing once the object is gone.</summary>
    Private Sub Post(action As Action)
        Try
            BeginInvoke(action)
        Catch ex As InvalidOperationException
        End Try
    End Sub

    Private Shared Sub Run(work As ThreadStart)
        Dim t As New Thread(work) With {.IsBackground = True}
        t.Start()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Halt()
        MyBase.Dispose(disposing)
    End Sub
End Class

Public Class runCSProps
    Inherits ControlProps
    Private ReadOnly cs As runCS
    Private typeValue, hostValue, portValue, nameValue As String
    Private hideRoles, hideText, hideFiles As String

    Public Sub New(cs As runCS)
        MyBase.New(cs)
        Me.cs = cs
    End Sub

    ''' <summary>"Server" or "Client"; its combo box shows it.</summary>
    Public Property ClientServerType As String
        Get
            Return typeValue
        End Get
        Set(v As String)
            If String.Equals(v, typeValue, StringComparison.OrdinalIgnoreCase) Then Return
            typeValue = v
            cs.Roles.SelectedIndex = If(UCase(v) = "SERVER", 0, 1)
            cs.Changed()
        End Set
    End Property

    Public Property RemoteHost As String
        Get
            Return hostValue
        End Get
        Set(v As String)
            hostValue = v
            cs.Changed()
        End Set
    End Property

    Public Property RemotePort As String
        Get
            Return portValue
        End Get
        Set(v As String)
            portValue = v
            cs.Changed()
        End Set
    End Property

    ''' <summary>The name a client gives the server.</summary>
    Public Property NameInNetwork As String
        Get
            Return nameValue
        End Get
        Set(v As String)
            nameValue = v
            cs.Changed()
        End Set
    End Property

    ''' <summary>The names of the server's clients, as the server and each client know them.</summary>
    Public ReadOnly Property Clientsnames As String()
        Get
            Return cs.names
        End Get
    End Property

    ''' <summary>The line in the object's own text box.</summary>
    Public Property TextBoxString As String
        Get
            Return cs.Line.Text
        End Get
        Set(v As String)
            cs.Line.Text = v
            cs.Line.SelectionStart = cs.Line.TextLength
        End Set
    End Property

    Public Property HideComboBox As String
        Get
            Return hideRoles
        End Get
        Set(v As String)
            hideRoles = v
            cs.Roles.Visible = Not DaOrNet(v)
        End Set
    End Property

    Public Property HideSendingText As String
        Get
            Return hideText
        End Get
        Set(v As String)
            hideText = v
            cs.Line.Visible = Not DaOrNet(v)
            cs.SendButton.Visible = Not DaOrNet(v)
        End Set
    End Property

    Public Property HideSendingFiles As String
        Get
            Return hideFiles
        End Get
        Set(v As String)
            hideFiles = v
            cs.FileButton.Visible = Not DaOrNet(v)
        End Set
    End Property

    ''' <summary>The folder received files go to; "" is Downloads in the program's folder.</summary>
    Public Property PathForDownloads As String = ""
    Public Property ReceivedText As String
    Public Property ReceivedFile As String
    Public Property SentText As String
    Public Property SentFile As String

    ' Settings that this program's code only stores.
    Public Property CommandSymbol As String
    Public Property FileIsSent As String
    Public Property ReceivedCommand As String
    Public Property SentCommand As String
    Public Property TextBoxLog As String

    ''' <summary>The server takes no more clients; those it has stay.</summary>
    Public Sub Closelistener()
        cs.Closelistener()
    End Sub

    Public Sub Sendtoclients(text As String)
        cs.Sendto(True, text)
    End Sub

    Public Sub Sendtoserver(text As String)
        cs.Sendto(False, text)
    End Sub
End Class

Public Class WinsockConnectionRequestEventArgs
    Inherits EventArgs
End Class

Public Class WinsockConnectedEventArgs
    Inherits EventArgs
End Class

Public Class WinsockCollectionCountChangedEventArgs
    Inherits EventArgs
End Class

Public Class WinsockSendEventArgs
    Inherits EventArgs
End Class
