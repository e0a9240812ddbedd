' The chat server and its three clients, driven through their windows as Initial builds them, over
' TCP on this machine with a free port.
Imports System.IO
Imports Xunit

''' <summary>
''' Tests run in the order written, because InOrder sorts them by metadata token. Later tests rely
''' on the three clients the first test connects, and closing the program has to come last.
''' </summary>
<TestCaseOrderer("InOrder", "Common")>
Public Class Chat
    ''' <summary>
    ''' Window1 is the server's window. It is never in this list and is added explicitly wherever
    ''' the server is checked too.
    ''' </summary>
    Private Shared ReadOnly Clients As String() = {"Window2", "Window3", "Window4"}

    Public Sub New()
        ' Ui.Start returns at once after the first call, so every test instance drives the same
        ' running program and its open connections.
        Ui.Start()
    End Sub

    ' These read and act on the windows' thread.
    Private Shared Function Names(window As String) As String
        ' The names are sorted and comma-joined so the check doesn't depend on the order clients
        ' arrived. An empty list gives "", which the leaving test expects.
        Return String.Join(",", CType(Ui.Obj(window & ".List box1"), ListBox).Items.Cast(Of String)().OrderBy(Function(n) n))
    End Function

    Private Shared Function Transcript(window As String) As String
        Return CStr(Ui.Obj(window & ".Text1").Props.Text)
    End Function

    ''' <summary>The client's own part of its ClientServer object: its text box, its buttons.</summary>
    Private Shared Function Own(Of T As Control)(window As String) As IEnumerable(Of T)
        ' Single() on the result fails the test unless the control holds exactly one control of
        ' that type.
        Return CType(Ui.Obj(window & ".ClientServer1"), Control).Controls.OfType(Of T)()
    End Function

    Private Shared Sub Connect(window As String, port As String)
        Ui.Run(Sub()
                   ' The port and the click happen in one call on the program's thread, so Button1
                   ' already sees the new port.
                   Ui.Obj(window & ".TextPort").Props.Text = port
                   CType(Ui.Obj(window & ".Button1"), runB).PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheClientsJoinAndEveryListShowsTheirNames()
        Dim port As String = Ui.FreePort()
        ' The server's window has no box for its port: the test sets it as Initial does.
        Ui.Run(Sub() Ui.Obj("Window1.ClientServer1").Props.RemotePort = port)
        For Each window As String In Clients
            Connect(window, port)
        Next
        ' Prepend adds the server's window, so all four lists are checked. Each gets its own
        ' 10-second wait, and the window name is the failure message.
        For Each window As String In Clients.Prepend("Window1")
            Assert.True(Ui.WaitFor(Function() Names(window) = "Ann,Bob,Eve"), window)
        Next
    End Sub

    <Fact>
    Public Sub ALineAClientSendsReachesTheOthersAndTheSenderSeesItAsYours()
        Dim box As TextBox = Ui.Run(Function() Own(Of TextBox)("Window2").Single())
        ' The line is appended, not replaced. The box already holds its prefix, which after Enter
        ' is expected back as "Ann: ".
        Ui.Run(Sub() box.Text &= "hi all")
        Ui.KeyDown(box, Keys.Enter)
        ' Only the sender's transcript carries the "YOU:" prefix.
        Assert.True(Ui.WaitFor(Function() Transcript("Window2") = "YOU:Ann: hi all" & vbNewLine))
        Assert.True(Ui.WaitFor(Function() Transcript("Window3") = "Ann: hi all" & vbNewLine AndAlso Transcript("Window4") = Transcript("Window3")))
        Assert.True(Ui.WaitFor(Function() Transcript("Window1") = "Ann: hi all" & vbNewLine))
        Assert.Equal("Ann: ", Ui.Run(Function() box.Text))
    End Sub

    <Fact>
    Public Sub AFileAClientSendsLandsInTheOthersDownloadsAndIsLogged()
        ' A random name under pPath lets the same name be looked for in each receiver's Downloads
        ' folder.
        Dim file As String = Path.Combine(RunProj.pPath, Path.GetRandomFileName())
        IO.File.WriteAllText(file, "the file's text")
        ' Begin, not Run, because the click opens a modal file dialog and Run would block until it
        ' closed. Modal then polls for the dialog.
        Ui.Begin(Sub() Own(Of System.Windows.Forms.Button)("Window3").Single(Function(b) b.Text = "File...").PerformClick())
        Dim dialog As Form = Ui.Modal()
        Ui.Run(Sub() Ui.FileNameBox(dialog).Text = file)
        Ui.Click(dialog, "Open")
        ' One folder per receiver. The sender's own name is not among them.
        For Each name As String In {"Ann", "Eve", "Server"}
            Dim received As String = Path.Combine(RunProj.pPath, "Downloads", name, Path.GetFileName(file))
            Assert.True(Ui.WaitFor(Function() IO.File.Exists(received) AndAlso IO.File.ReadAllText(received) = "the file's text"), received)
        Next
        Assert.EndsWith(file & vbNewLine, Ui.Run(Function() Transcript("Window3")))
        Assert.EndsWith(Path.Combine(RunProj.pPath, "Downloads", "Server", Path.GetFileName(file)) & vbNewLine, Ui.Run(Function() Transcript("Window1")))
    End Sub

    <Fact>
    Public Sub AClientThatLeavesDisappearsFromTheLists()
        ' A fresh port where nothing listens takes Window4 off the server. The others then drop
        ' "Eve", so Window4 is Eve.
        Connect("Window4", Ui.FreePort())
        For Each window As String In {"Window1", "Window2", "Window3"}
            Assert.True(Ui.WaitFor(Function() Names(window) = "Ann,Bob"), window)
        Next
        Assert.True(Ui.WaitFor(Function() Names("Window4") = ""))
    End Sub

    <Fact>
    Public Sub ThePortBoxTakesOnlyDigitsTheOtherBoxesAnyKey()
        ' Press returns True when the control refused the key. The port box refuses "x" but takes
        ' "5", and the name box takes "x".
        Assert.True(Ui.Press(CType(Ui.Obj("Window2.TextPort"), Control), "x"c))
        Assert.False(Ui.Press(CType(Ui.Obj("Window2.TextPort"), Control), "5"c))
        Assert.False(Ui.Press(CType(Ui.Obj("Window2.TextName"), Control), "x"c))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        ' Closing the main form ends the message loop, and Ended waits up to 10 seconds for the
        ' program's thread.
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
