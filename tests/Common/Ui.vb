' Runs the program under test as its start does (Initial, then the message loop) on a thread of
' its own, and lets a test act on its windows from that thread.
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Xunit.Abstractions
Imports Xunit.Sdk

Public Module Ui
    Private marshal As Control
    Private program As Thread

    ''' <summary>Starts the program once per test run and waits until Initial is done.</summary>
    Public Sub Start(ParamArray args As String())
        If program IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        program = New Thread(
            Sub()
                marshal = New Control()
                Dim handle As IntPtr = marshal.Handle
                AddHandler Application.Idle,
                    Sub()
                        If RunProj.f IsNot Nothing AndAlso Not RunProj.isINITIALIZATED Then ready.Set()
                    End Sub
                ' Beside the tests: in RunAlone's test process the domain's folder is the runner's.
                Dim exe As String = IO.Directory.GetFiles(IO.Path.GetDirectoryName(GetType(Ui).Assembly.Location), "*.exe").Single()
                Dim main As MethodInfo = Assembly.LoadFrom(exe).EntryPoint
                main.Invoke(Nothing, If(main.GetParameters().Length = 0, Nothing, New Object() {args}))
            End Sub)
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        If Not ready.WaitOne(60000) Then Throw New TimeoutException("the program did not start")
    End Sub

    Public Sub Run(action As Action)
        marshal.Invoke(action)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Return CType(marshal.Invoke(f), T)
    End Function

    ''' <summary>Starts an action on the program's thread without waiting: one that opens a modal window.</summary>
    Public Sub Begin(action As Action)
        marshal.BeginInvoke(action)
    End Sub

    ''' <summary>Waits for the program's modal window (a message, a dialog) and returns it.</summary>
    Public Function Modal(Optional seconds As Integer = 10) As Form
        Dim found As Form = Nothing
        WaitFor(Function()
                    found = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                    Return found IsNot Nothing
                End Function, seconds)
        Return found
    End Function

    ''' <summary>Clicks the button with this caption on a window, as the user does.</summary>
    Public Sub Click(window As Form, caption As String)
        Run(Sub() Buttons(window).First(Function(b) b.Text.Replace("&", "") = caption).PerformClick())
    End Sub

    Private Function Buttons(c As Control) As IEnumerable(Of System.Windows.Forms.Button)
        Return All(c).OfType(Of System.Windows.Forms.Button)()
    End Function

    ''' <summary>Every control inside a control, at any depth.</summary>
    Public Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) All(child).Prepend(child))
    End Function

    ''' <summary>The box of a file dialog that the file's name is typed into.</summary>
    Public Function FileNameBox(dialog As Form) As ComboBox
        Return All(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
    End Function

    ''' <summary>The object of the running program with this unique name.</summary>
    Public Function Obj(name As String) As Object
        Return RunProj.GetObjFromUniqName(name)
    End Function

    ''' <summary>Waits, letting the program run, until the condition holds on its thread.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Thread.Sleep(50)
        Loop While Now < until
        Return False
    End Function

    ''' <summary>True once the program's message loop has ended, within the time given.</summary>
    Public Function Ended(Optional seconds As Integer = 10) As Boolean
        Return program.Join(seconds * 1000)
    End Function

    ''' <summary>A TCP port on this machine that nothing listens on, as the OS hands one out.</summary>
    Public Function FreePort() As String
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CStr(CType(l.LocalEndpoint, IPEndPoint).Port)
        l.Stop()
    End Function

    ''' <summary>True in the test process that RunAlone starts.</summary>
    Public ReadOnly Alone As Boolean = Environment.GetEnvironmentVariable("UI_ALONE") = "1"

    ''' <summary>
    ''' Runs one test by itself in a test process of its own, for a job whose program ends the
    ''' process (End); returns that process's exit code, or -1 if it has not ended in time. The
    ''' program runs in the process's own domain, as when it is started: Mono tidies up only there.
    ''' </summary>
    Public Function RunAlone(testClass As Type, test As String, Optional seconds As Integer = 60) As Integer
        Dim start As New ProcessStartInfo("mono", $"""{Environment.GetCommandLineArgs()(0)}"" ""{testClass.Assembly.Location}"" -noshadow -noappdomain -method ""{testClass.FullName}.{test}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        start.EnvironmentVariables("UI_ALONE") = "1"
        Using child As Process = Process.Start(start)
            child.StandardOutput.ReadToEndAsync()
            child.StandardError.ReadToEndAsync()
            If child.WaitForExit(seconds * 1000) Then Return child.ExitCode
            child.Kill()
            Return -1
        End Using
    End Function

    ''' <summary>Types a character into a control as the keyboard does; True if the control refused it.</summary>
    Public Function Press(c As Control, ch As Char) As Boolean
        Dim e As New KeyPressEventArgs(ch)
        Run(Sub() GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e}))
        Return e.Handled
    End Function

    ''' <summary>Presses a key down on a control as the keyboard does.</summary>
    Public Sub KeyDown(c As Control, key As Keys)
        Run(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(key)}))
    End Sub

    ''' <summary>Mouse events with the left button (Move, Down, Up, ...) at a point of a control, in turn.</summary>
    Public Sub Mouse(c As Control, x As Integer, y As Integer, ParamArray kinds As String())
        For Each kind As String In kinds
            Run(Sub() GetType(Control).GetMethod("OnMouse" & kind, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)}))
        Next
    End Sub

    Private temp As String

    ''' <summary>A folder of this test process's own under the temporary folder, removed when the tests end.</summary>
    Public Function TempFolder() As String
        If temp Is Nothing Then
            temp = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "tests." & Process.GetCurrentProcess().Id)).FullName
            WhenEnded(Sub() If IO.Directory.Exists(temp) Then IO.Directory.Delete(temp, True))
        End If
        Return temp
    End Function

    ''' <summary>
    ''' Puts a stand-in for the desktop's xdg-open first on this process's PATH, so that a link or
    ''' folder the program opens goes nowhere; returns the file where it notes each, a line each.
    ''' </summary>
    Public Function Opener() As String
        Dim opened As String = IO.Path.Combine(TempFolder(), "opened")
        Dim script As String = IO.Path.Combine(TempFolder(), "xdg-open")
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", TempFolder() & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return opened
    End Function

    ''' <summary>Starts a window manager (openbox), which minimises and activates windows, on the tests' display; it ends with the tests.</summary>
    Public Function WindowManager() As Process
        Dim wm As Process = Process.Start(New ProcessStartInfo("openbox") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        WhenEnded(Sub() If Not wm.HasExited Then wm.Kill())
        Return wm
    End Function

    Private Sub WhenEnded(action As Action)
        Dim handler As EventHandler = Sub() action()
        AddHandler AppDomain.CurrentDomain.DomainUnload, handler
        AddHandler AppDomain.CurrentDomain.ProcessExit, handler
    End Sub
End Module

''' <summary>Runs a class's tests in the order they are written, so that closing the program comes last.</summary>
Public Class InOrder
    Implements ITestCaseOrderer

    Public Function OrderTestCases(Of T As ITestCase)(cases As IEnumerable(Of T)) As IEnumerable(Of T) Implements ITestCaseOrderer.OrderTestCases
        Return cases.OrderBy(Function(c) DirectCast(c.TestMethod.Method, IReflectionMethodInfo).MethodInfo.MetadataToken)
    End Function
End Class
