' The tray demo, driven through its window and its tray icon as the user does. A click on the tray
' icon reaches the icon's own window as the message that Windows sends it; minimising needs a
' window manager, which that test starts; Exit is tried with the icon in a notification area
' (trayer).
Imports System.Reflection
Imports Xunit

<TestCaseOrderer("InOrder", "Common")>
Public Class TrayDemo
    Private Const LeftDown = &H201, LeftUp = &H202, LeftDoubleClick = &H203, RightDown = &H204, RightUp = &H205
    Private Const Instance = BindingFlags.NonPublic Or BindingFlags.Instance

    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared ReadOnly Property Window As runF
        Get
            Return CType(Ui.Obj("Window1.Window1"), runF)
        End Get
    End Property

    Private Shared ReadOnly Property Tray As NotifyIcon
        Get
            Return CType(GetType(runF).GetField("Tray", Instance).GetValue(Window), NotifyIcon)
        End Get
    End Property

    ''' <summary>Sends mouse messages to a window as a click there does (the button held in WParam).</summary>
    Private Shared Sub Mouse(c As Control, ParamArray messages As Integer())
        For Each m As Integer In messages
            Dim held As Integer = If(m = RightDown, 2, If(m = LeftDown OrElse m = LeftDoubleClick, 1, 0))
            Ui.Run(Sub() GetType(Control).GetMethod("WndProc", Instance).Invoke(c, {Message.Create(c.Handle, m, New IntPtr(held), IntPtr.Zero)}))
        Next
    End Sub

    ''' <summary>A click on the tray icon: the icon's window gets each mouse message inside WM_USER.</summary>
    Private Shared Sub MouseOnTray(ParamArray messages As Integer())
        Dim icon As Control = CType(GetType(NotifyIcon).GetField("window", Instance).GetValue(Tray), Control)
        For Each m As Integer In messages
            Ui.Run(Sub() GetType(Control).GetMethod("WndProc", Instance).Invoke(icon, {Message.Create(icon.Handle, &H400, IntPtr.Zero, New IntPtr(m))}))
        Next
    End Sub

    Private Shared Function Menu() As ContextMenuStrip
        Return CType(Ui.Obj("Window1.Context menu1"), runCM).CnMn
    End Function

    ''' <summary>Clicks the item with this text in the open context menu.</summary>
    Private Shared Sub ClickItem(text As String)
        Assert.True(Ui.Run(Function() Menu().Visible))
        Ui.Run(Sub() Menu().Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = text).PerformClick())
    End Sub

    Private Shared Function Where() As String
        Return Ui.Run(Function() $"visible {Window.Visible}, taskbar {Window.ShowInTaskbar}, tray {Tray.Visible}")
    End Function

    ''' <summary>True while the X server shows the window, whatever Mono holds it to be (it asks X, on the program's thread).</summary>
    Private Shared Function OnScreen() As Boolean
        Dim x11 As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        Dim args As Object() = {x11.GetField("DisplayHandle", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Window.Handle,
                                Activator.CreateInstance(GetType(Form).Assembly.GetType("System.Windows.Forms.XWindowAttributes"))}
        x11.GetMethod("XGetWindowAttributes", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, args)
        Return CInt(args(2).GetType().GetField("map_state", Instance).GetValue(args(2))) = 2 ' IsViewable
    End Function

    <Fact>
    Public Sub MinimisingTakesTheWindowOffTheTaskbarAndShowsItsTrayIcon()
        Dim manager As Process = Ui.WindowManager()
        Try
            ' Asked again until the window manager, just started, has taken the window.
            Assert.True(Ui.WaitFor(Function()
                                       If Not Tray.Visible Then Window.WindowState = FormWindowState.Minimized
                                       Return Tray.Visible
                                   End Function))
            Assert.Equal("visible True, taskbar False, tray True", Where())
        Finally
            manager.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ADoubleClickOnTheTrayIconBringsTheWindowBack()
        MouseOnTray(LeftDown, LeftUp, LeftDoubleClick, LeftUp)
        Assert.Equal("visible True, taskbar True, tray False", Where())
        Assert.Equal(FormWindowState.Normal, Ui.Run(Function() Window.WindowState))
    End Sub

    <Fact>
    Public Sub AClickOnTheWindowSendsItToTheTrayUnderTheWindowsIcon()
        Mouse(Window, LeftDown, LeftUp)
        Assert.Equal("visible False, taskbar False, tray True", Where())
        Assert.False(Ui.WaitFor(AddressOf OnScreen, 2), "the window is still on the screen")
        Assert.True(Ui.Run(Function() Tray.Icon IsNot Nothing AndAlso Tray.Icon Is Window.Icon))
    End Sub

    <Fact>
    Public Sub OpenProgramInTheTrayIconsMenuBringsTheWindowBack()
        MouseOnTray(RightDown, RightUp)
        Assert.Equal({"Открыть программу", "-", "Выход"}, Ui.Run(Function() Menu().Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray()))
        ClickItem("Открыть программу")
        Assert.Equal("visible True, taskbar True, tray False", Where())
    End Sub

    <Fact>
    Public Sub ExitInTheTrayIconsMenuEndsTheProgram()
        If Not Ui.Alone Then
            Dim trayer As Process = Process.Start(New ProcessStartInfo("trayer") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Try
                Assert.Equal(0, Ui.RunAlone(GetType(TrayDemo), NameOf(ExitInTheTrayIconsMenuEndsTheProgram), 30))
            Finally
                trayer.Kill()
            End Try
            Return
        End If
        ' In a test process of its own, which the program's End ends with code 0; going on fails.
        Mouse(Window, LeftDown, LeftUp)
        MouseOnTray(RightDown, RightUp)
        ClickItem("Выход")
        Assert.Fail("the program went on after Exit")
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() Window.Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
