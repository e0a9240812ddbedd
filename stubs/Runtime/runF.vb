' Stand-in for the builder's run-time library: a window of the program (runF) and its Props, and the
' Props that windows and panels share.
Imports Microsoft.Win32

Public Class runF
    Inherits Form
    Public MyObj As Object
    Public ReadOnly Props As runFProps
    Public Event Created As MyEvents.CreatedEventHandler
    Public Event Minimize As EventHandler
    Public Event DoubleClickTray As EventHandler
    ''' <summary>The window's icon in the notification area (the tray), shown while ShowInTray is "Yes".</summary>
    Friend ReadOnly Tray As New NotifyIcon
    Private minimized As Boolean

    Public Sub New()
        Props = New runFProps(Me)
        AddHandler Tray.DoubleClick, Sub() RaiseEvent DoubleClickTray(Me, EventArgs.Empty)
        AddHandler Tray.MouseDown, Sub(sender, e) If e.Button = MouseButtons.Right Then Tray.ContextMenuStrip = Props.Menu()
        ' End closes no window: the icon leaves the tray as the process ends, not from Mono's
        ' finalizer thread, where it hangs or throws.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Tray.Dispose()
    End Sub

    ''' <summary>Raises Minimize when the window has just been minimised.</summary>
    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        Dim wasMinimized As Boolean = minimized
        minimized = WindowState = FormWindowState.Minimized
        If minimized Then minimizing = False
        If minimized AndAlso Not wasMinimized Then RaiseEvent Minimize(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Mono rebuilds a window whose ShowInTaskbar changes, and shows it even if it was hidden: a hidden one stays hidden.</summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            CreateParams = MyBase.CreateParams
            If Not Visible Then CreateParams.Style = CreateParams.Style And Not &H10000000 ' WS_VISIBLE
        End Get
    End Property

    ''' <summary>
    ''' Minimised, as on Windows from the moment the window is told so; Mono reads the state back
    ''' from the window manager, which minimises it a moment later.
    ''' </summary>
    Friend ReadOnly Property IsMinimized As Boolean
        Get
            Return minimizing OrElse WindowState = FormWindowState.Minimized
        End Get
    End Property

    Private minimizing As Boolean

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Tray.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The window state as the designer names it ("Normal", "Maximized", "Minimized"). Mono on a
    ''' 64-bit X server reads a maximized window as normal, and then will not restore it: so a
    ''' maximized window takes the screen's working area, and restoring gives back its bounds.
    ''' </summary>
    Public Property StatusTemp As String
        Get
            If WindowState = FormWindowState.Normal AndAlso Not normalBounds.IsEmpty Then Return "Maximized"
            Return WindowState.ToString()
        End Get
        Set(v As String)
            Dim state As FormWindowState = ToEnum(Of FormWindowState)(v)
            minimizing = state = FormWindowState.Minimized
            If state = FormWindowState.Maximized Then
                If normalBounds.IsEmpty Then normalBounds = Bounds
                WindowState = FormWindowState.Normal
                Bounds = Screen.FromControl(Me).WorkingArea
            Else
                WindowState = state
                If state = FormWindowState.Normal AndAlso Not normalBounds.IsEmpty Then
                    Bounds = normalBounds
                    normalBounds = Rectangle.Empty
                End If
            End If
        End Set
    End Property

    Private normalBounds As Rectangle

    ''' <summary>Shows the window once its properties are set, if it is to be visible.</summary>
    Public Shadows Sub Load()
        If DaOrNet(Props.Visible) Then Show()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Mono's Application.Exit raises FormClosing again on the window whose FormClosing handler
    ''' called it, without end; .NET raises it once. The window answers once, as under .NET.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        If closing Then Return
        closing = True
        Try
            MyBase.OnFormClosing(e)
        Finally
            closing = False
        End Try
    End Sub

    Private closing As Boolean
End Class

Public Class runFProps
    Inherits ScrollableProps
    Private ReadOnly form As runF
    Private visibleValue As String = "No"
    Private menuValue As String

    Public Sub New(form As runF)
        MyBase.New(form)
        Me.form = form
    End Sub

    Public Property MainForm As String = "No"
    ''' <summary>The window refuses to be closed; CancelClose is the same setting.</summary>
    Public Property ForbidClose As String = "No"

    Public Property CancelClose As String
        Get
            Return ForbidClose
        End Get
        Set(v As String)
            ForbidClose = v
        End Set
    End Property

    ' Width and Height are the window's inner (client) area, set through its outer size, which its
    ' limits bound (Mono would hold a client size set as such to the limits).
    Public Overrides Property Width As Integer
        Get
            Return form.ClientSize.Width
        End Get
        Set(v As Integer)
            form.Width += v - form.ClientSize.Width
        End Set
    End Property

    Public Overrides Property Height As Integer
        Get
            Return form.ClientSize.Height
        End Get
        Set(v As Integer)
            form.Height += v - form.ClientSize.Height
        End Set
    End Property

    ''' <summary>While the program is being built the window only remembers it; Load shows it.</summary>
    Public Overrides Property Visible As String
        Get
            If RunProj.isINITIALIZATED Then Return visibleValue
            Return YesNo(form.Visible)
        End Get
        Set(v As String)
            visibleValue = v
            If Not RunProj.isINITIALIZATED Then form.Visible = DaOrNet(v)
        End Set
    End Property

    Public Sub Show()
        form.Show()
    End Sub

    Public Sub Hide()
        form.Hide()
    End Sub

    Public Property ControlBox As String
        Get
            Return YesNo(form.ControlBox)
        End Get
        Set(v As String)
            form.ControlBox = DaOrNet(v)
        End Set
    End Property

    Public Property ForbidMaximize As String
        Get
            Return YesNo(Not form.MaximizeBox)
        End Get
        Set(v As String)
            form.MaximizeBox = Not DaOrNet(v)
        End Set
    End Property

    Public Property ForbidMinimize As String
        Get
            Return YesNo(Not form.MinimizeBox)
        End Get
        Set(v As String)
            form.MinimizeBox = Not DaOrNet(v)
        End Set
    End Property

    Public Property FormBorderStyle As String
        Get
            Return form.FormBorderStyle.ToString()
        End Get
        Set(v As String)
            form.FormBorderStyle = ToEnum(Of FormBorderStyle)(v, "Normal", "Sizable")
        End Set
    End Property

    Public Property StartPosition As String
        Get
            Return form.StartPosition.ToString()
        End Get
        Set(v As String)
            form.StartPosition = ToEnum(Of FormStartPosition)(v, "Specifiedcoordinates", "Manual")
        End Set
    End Property

    Public Property Opacity As Integer
        Get
            Return CInt(form.Opacity * 100)
        End Get
        Set(v As Integer)
            form.Opacity = v / 100
        End Set
    End Property

    Public Property ShowIcon As String
        Get
            Return YesNo(form.ShowIcon)
        End Get
        Set(v As String)
            form.ShowIcon = DaOrNet(v)
        End Set
    End Property

    Public Property ShowInTaskbar As String
        Get
            Return YesNo(form.ShowInTaskbar)
        End Get
        Set(v As String)
            form.ShowInTaskbar = DaOrNet(v)
        End Set
    End Property

    ''' <summary>The window state, "normal", "maximized" or "minimized": the window's StatusTemp.</summary>
    Public Property Windowstate As String
        Get
            Return form.StatusTemp
        End Get
        Set(v As String)
            form.StatusTemp = v
        End Set
    End Property

    Public Property TopMost As String
        Get
            Return YesNo(form.TopMost)
        End Get
        Set(v As String)
            form.TopMost = DaOrNet(v)
        End Set
    End Property

    ''' <summary>The colour drawn transparent; "Nothing" for none.</summary>
    Public Property TransparentcyKey As String
        Get
            Return FromColor(form.TransparencyKey)
        End Get
        Set(v As String)
            form.TransparencyKey = ToColor(v)
        End Set
    End Property

    ''' <summary>The main menu, by its name on this window; "Nothing" for none.</summary>
    Public Property MainMenuStrip(Optional b As Boolean = False) As String
        Get
            Return menuValue
        End Get
        Set(v As String)
            menuValue = v
        End Set
    End Property

    ''' <summary>A picture file relative to the program's folder, a blank placeholder where it is missing; the tray shows it too.</summary>
    Public Property Icon As String
        Get
            Return iconValue
        End Get
        Set(v As String)
            iconValue = v
            Dim picture As Bitmap = CType(LoadImage(v), Bitmap)
            If picture IsNot Nothing Then form.Icon = Drawing.Icon.FromHandle(picture.GetHicon())
            form.Tray.Icon = form.Icon
        End Set
    End Property

    Public Property ShowInTray As String
        Get
            Return YesNo(form.Tray.Visible)
        End Get
        Set(v As String)
            form.Tray.Visible = DaOrNet(v)
            ' Mono only unmaps a hidden icon, and a notification area that docks it again gives it 1 px:
            ' its window goes, and the icon docks anew with a window of its own.
            If Not form.Tray.Visible Then runRTProps.Invoke(runRTProps.Inside(form.Tray, "window"), "DestroyHandle")
        End Set
    End Property

    ''' <summary>
    ''' Hides the window, off the taskbar, to its icon in the tray. Hidden first: a change of
    ''' ShowInTaskbar makes Mono rebuild the window, and a shown one comes back shown.
    ''' </summary>
    Public Sub Minimizetotray()
        form.Hide()
        ShowInTaskbar = "No" : ShowInTray = "Yes"
    End Sub

    ''' <summary>Brings the window back from the tray to the taskbar, shown in its normal state.</summary>
    Public Sub Maximizefromtray()
        ShowInTray = "No" : ShowInTaskbar = "Yes"
        form.Show()
        form.WindowState = FormWindowState.Normal
        form.Activate()
    End Sub

    ' Copies of a program may run side by side, as AllowRunCopies "Yes" (the only value the
    ' programs set) asks; nor does any ask for AutoRun (every one sets "No"): both are only kept.
    Public Property AllowRunCopies As String
    Public Property AutoRun As String

    ''' <summary>The file the program was started with (its first argument); "" if none.</summary>
    Public ReadOnly Property Associationpassedfile As String
        Get
            Return If(RunProj.Arguments.Length > 0, RunProj.Arguments(0), "")
        End Get
    End Property

    ''' <summary>Registers this program, for the current user, to open files of these extensions (".txt, .rtf").</summary>
    Public Property AssociateWithExtensions As String
        Get
            Return associationsValue
        End Get
        Set(v As String)
            associationsValue = v
            For Each extension As String In v.Split({","c, ";"c, " "c}, StringSplitOptions.RemoveEmptyEntries)
                Registry.SetValue("HKEY_CURRENT_USER\Software\Classes\" & extension, "", ProgramId)
                Registry.SetValue("HKEY_CURRENT_USER\Software\Classes\" & ProgramId & "\shell\open\command", "",
                                  """" & Application.ExecutablePath & """ ""%1""")
            Next
        End Set
    End Property

    Private associationsValue, iconValue As String

    ''' <summary>The name under which the registry knows this program: its file's name.</summary>
    Private Shared ReadOnly Property ProgramId As String
        Get
            Return IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath)
        End Get
    End Property
End Class

''' <summary>What windows and panels share: they scroll what they hold.</summary>
Public Class ScrollableProps
    Inherits ControlProps
    Private ReadOnly sc As ScrollableControl

    Public Sub New(sc As ScrollableControl)
        MyBase.New(sc)
        Me.sc = sc
    End Sub

    Public Property Scroll As String
        Get
            Return YesNo(sc.AutoScroll)
        End Get
        Set(v As String)
            sc.AutoScroll = DaOrNet(v)
        End Set
    End Property

    Public Property AutoScrollMinSizeWidth As Integer
        Get
            Return sc.AutoScrollMinSize.Width
        End Get
        Set(v As Integer)
            sc.AutoScrollMinSize = New Size(v, sc.AutoScrollMinSize.Height)
        End Set
    End Property

    Public Property AutoScrollMinSizeHeight As Integer
        Get
            Return sc.AutoScrollMinSize.Height
        End Get
        Set(v As Integer)
            sc.AutoScrollMinSize = New Size(sc.AutoScrollMinSize.Width, v)
        End Set
    End Property

    Public Property AutoScrollPositionX As Integer
        Get
            Return -sc.AutoScrollPosition.X
        End Get
        Set(v As Integer)
            sc.AutoScrollPosition = New Point(v, -sc.AutoScrollPosition.Y)
        End Set
    End Property

    Public Property AutoScrollPositionY As Integer
        Get
            Return -sc.AutoScrollPosition.Y
        End Get
        Set(v As Integer)
            sc.AutoScrollPosition = New Point(-sc.AutoScrollPosition.X, v)
        End Set
    End Property
End Class
