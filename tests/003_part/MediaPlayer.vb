Imports Xunit

' The media player, driven through its windows on a WAV file the test makes.
<TestCaseOrderer("InOrder", "Common")>
Public Class MediaPlayer
    ' Minimising and activating a window are a window manager's work: one runs on the tests' display
    ' (not in the test process of its own that ExitEndsTheProgram starts).
    Private Shared ReadOnly WindowManager As Process = If(Ui.Alone, Nothing, Ui.WindowManager())

    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function PropsOf(name As String) As Object
        Return Ui.Obj(name).Props
    End Function

    Private Shared Function Position() As Double
        Return Ui.Run(Function() ToDouble(PropsOf("Window2.Media1").Playposition))
    End Function

    Private Shared Function Value(name As String, prop As String) As String
        Return Ui.Run(Function() CStr(CallByName(PropsOf(name), prop, CallType.Get)))
    End Function

    ''' <summary>A WAV file of this many seconds: 8000 one-byte samples a second.</summary>
    Private Shared Function Wav(seconds As Integer, Optional name As String = "media.wav") As String
        Dim file As String = IO.Path.Combine(Ui.TempFolder(), name)
        Using w As New IO.BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + 8000 * seconds) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(8000 * seconds) : w.Write(New Byte(8000 * seconds - 1) {})
        End Using
        Return file
    End Function

    ''' <summary>Presses File and answers the open dialog with this button.</summary>
    Private Shared Sub Open(button As String)
        Ui.Begin(Sub() Mouse("Window1.ButtonFile", "Down", 5, 5))
        Dim dialog As Form = Ui.Modal()
        Ui.Click(dialog, button)
        Ui.WaitFor(Function() Not dialog.Visible)
    End Sub

    ''' <summary>A mouse event (Down, Move, Up) on a control, at a point relative to it.</summary>
    Private Shared Sub Mouse(name As String, kind As String, x As Integer, y As Integer)
        Ui.Mouse(CType(Ui.Obj(name), Control), x, y, kind)
    End Sub

    Private Shared Sub Tool(name As String)
        Ui.Run(Sub() CType(Ui.Obj("Window1." & name), ToolStripItem).PerformClick())
    End Sub

    ''' <summary>Presses keys in the player's window, as the keyboard does.</summary>
    Private Shared Sub Key(keys As String)
        Dim window As Form = CType(Ui.Obj("Window1.Window1"), Form)
        Ui.Run(Sub() window.Activate())
        Assert.True(Ui.WaitFor(Function() Form.ActiveForm Is window))
        Ui.Run(Sub() SendKeys.SendWait(keys))
    End Sub

    <Fact>
    Public Sub AFileChosenInTheOpenDialogPlaysAndItsNameIsShown()
        Dim file As String = Wav(10)
        ' The dialog starts at the file, in a folder of its own: Mono's dialog makes thumbnails of
        ' the pictures in the folder it starts in, on a thread that fails before its window exists.
        Ui.Run(Sub() PropsOf("Window1.Open dialog1").Filename = file)
        Open("Open")
        Assert.True(Ui.WaitFor(Function() CStr(PropsOf("Window1.Label1").Text) = file AndAlso Position() > 300))
        Assert.Equal("10000", Value("Window2.Media1", "Totalposition"))
        Dim playing As Double = Position()
        Open("Cancel")
        Assert.Equal(file, Value("Window2.Media1", "Filenameplayed"))
        Assert.True(Position() >= playing)
    End Sub

    <Fact>
    Public Sub KeysTypedInTheOpenDialogStayThere()
        Dim file As String = Wav(10, "my media.wav")
        Ui.Run(Sub() PropsOf("Window1.Open dialog1").Filename = file)
        Ui.Begin(Sub() Mouse("Window1.ButtonFile", "Down", 5, 5))
        Dim dialog As Form = Ui.Modal()
        Dim box As ComboBox = Ui.FileNameBox(dialog)
        Ui.Run(Sub() box.Text = "")
        Ui.Run(Sub() box.Focus())
        ' A space and Enter typed in the dialog; Enter so sent does not press its Open under Mono.
        Ui.Run(Sub() SendKeys.SendWait("my media.wav{ENTER}"))
        Ui.Click(dialog, "Open")
        Assert.True(Ui.WaitFor(Function() CStr(PropsOf("Window1.Label1").Text) = file))
        ' The player takes its keys in turn: once it has seeked, it has had all there were.
        Key("{RIGHT}")
        Assert.True(Ui.WaitFor(Function() Position() >= 2500))
        Assert.Equal({"Normal", "Media\Pause.png"}, {Value("Window1.Window1", "Windowstate"), Value("Window1.ToolPlay", "Image")})
    End Sub

    <Fact>
    Public Sub PlayPausesAndPlaysAgainAndStopGoesBackToTheStart()
        Tool("ToolPlay")
        Dim paused As Double = Position()
        Threading.Thread.Sleep(300)
        Assert.Equal(paused, Position())
        Assert.Equal("Media\Play.png", Value("Window1.ToolPlay", "Image"))
        Key(" ")
        Assert.True(Ui.WaitFor(Function() Position() > paused + 200))
        Tool("ToolStop")
        Assert.True(Position() < 100)
        Tool("ToolPlay")
        Assert.Equal("Media\Pause.png", Value("Window1.ToolPlay", "Image"))
        Assert.True(Ui.WaitFor(Function() Position() > 200))
        Key(" ")
        Assert.True(Ui.WaitFor(Function() Value("Window1.ToolPlay", "Image") = "Media\Play.png"))
    End Sub

    <Fact>
    Public Sub SeekingStepsTwoAndAHalfSecondsWithinTheFile()
        Tool("ToolStop")
        Tool("ToolRight")
        Tool("ToolRight")
        Assert.Equal(5000, Position())
        Tool("ToolLeft")
        Key("{LEFT}")
        Assert.True(Ui.WaitFor(Function() Position() = 0))
        Tool("ToolLeft")
        Assert.Equal(0, Position())
        For i As Integer = 1 To 3
            Tool("ToolRight")
        Next
        Key("{RIGHT}")
        Assert.True(Ui.WaitFor(Function() Position() = 10000))
        Tool("ToolRight")
        Assert.Equal(10000, Position())
    End Sub

    <Fact>
    Public Sub TheTimeLabelAndTheMarkerShowThePositionAndMoveWhilePlaying()
        Tool("ToolStop")
        Tool("ToolRight")
        Tool("ToolRight")
        ' The track is 450 wide from X 7; the marker's middle, X + 7, is at 5000 of 10000.
        Assert.True(Ui.WaitFor(Function() Value("Window1.LabelTime", "Text") = "00:05" AndAlso Value("Window1.LabelSplitter", "X") = "225"))
        Tool("ToolPlay")
        Assert.True(Ui.WaitFor(Function() CInt(Value("Window1.LabelSplitter", "X")) > 230 AndAlso Value("Window1.LabelTime", "Text") = "00:06"))
        Tool("ToolPlay")
    End Sub

    <Fact>
    Public Sub DraggingTheMarkerSeeksWithinTheTrack()
        Tool("ToolStop")
        Assert.True(Ui.WaitFor(Function() Value("Window1.LabelSplitter", "X") = "0"))
        Mouse("Window1.LabelSplitter", "Down", 7, 8)
        Mouse("Window1.LabelSplitter", "Move", 97, 8)
        Assert.Equal("90", Value("Window1.LabelSplitter", "X"))
        Assert.Equal(2000, Position())
        Mouse("Window1.LabelSplitter", "Move", 1007, 8)
        Assert.Equal(10000, Position())
        Mouse("Window1.LabelSplitter", "Move", -993, 8)
        Assert.Equal(0, Position())
        Mouse("Window1.LabelSplitter", "Up", 7, 8)
    End Sub

    <Fact>
    Public Sub VolumeStepsByAHundredWithinZeroAndAThousand()
        Mouse("Window1.ButtonSilent", "Down", 5, 5)
        Assert.Equal("400", Value("Window2.Media1", "Volume"))
        For i As Integer = 1 To 7
            Mouse("Window1.ButtonLoud", "Down", 5, 5)
        Next
        Assert.Equal("1000", Value("Window2.Media1", "Volume"))
        For i As Integer = 1 To 11
            Mouse("Window1.ButtonSilent", "Down", 5, 5)
        Next
        Assert.Equal("0", Value("Window2.Media1", "Volume"))
    End Sub

    <Fact>
    Public Sub TheCaptionMovesTheWindowTheCornerResizesItAndWindow2FollowsPanel2()
        Mouse("Window1.Label1", "Down", 10, 10)
        Mouse("Window1.Label1", "Move", 40, 30)
        Mouse("Window1.Label1", "Up", 40, 30)
        Assert.Equal({"130", "120"}, {Value("Window1.Window1", "X"), Value("Window1.Window1", "Y")})
        Assert.Equal({"138", "152"}, {Value("Window2.Window2", "X"), Value("Window2.Window2", "Y")})
        Mouse("Window1.PanelSE", "Down", 5, 5)
        Mouse("Window1.PanelSE", "Move", 25, 15)
        Mouse("Window1.PanelSE", "Up", 25, 15)
        Assert.Equal({"500", "330"}, {Value("Window1.Window1", "Width"), Value("Window1.Window1", "Height")})
        Assert.Equal({"484", "226"}, {Value("Window2.Window2", "Width"), Value("Window2.Window2", "Height")})
    End Sub

    <Fact>
    Public Sub MinimiseMaximiseAndRestoreTheWindowsWithEnterAsDoubleClick()
        ' Minimize hides Window2, and ButtonFile's Paint shows it only once Window1 is back.
        Mouse("Window1.ButtonMinimize", "Down", 5, 5)
        Assert.True(Ui.WaitFor(Function() Value("Window1.Window1", "Windowstate") = "Minimized"))
        Threading.Thread.Sleep(300)
        Assert.Equal("No", Value("Window2.Window2", "Visible"))
        Mouse("Window1.ButtonMaximize", "Down", 5, 5)
        Assert.True(Ui.WaitFor(Function() Value("Window1.Window1", "Windowstate") = "Normal" AndAlso Value("Window2.Window2", "Visible") = "Yes"))
        Mouse("Window1.ButtonMaximize", "Down", 5, 5)
        Assert.True(Ui.WaitFor(Function() Value("Window1.Window1", "Windowstate") = "Maximized"))
        Assert.True(Ui.WaitFor(Function() Value("Window1.Panel 2", "Width") = Value("Window2.Window2", "Width")))
        Key("{ENTER}")
        Assert.True(Ui.WaitFor(Function() Value("Window1.Window1", "Windowstate") = "Normal" AndAlso Value("Window2.Window2", "Width") = "484"))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        If Not Ui.Alone Then
            Assert.Equal(0, Ui.RunAlone(GetType(MediaPlayer), NameOf(ExitEndsTheProgram)))
            Return
        End If
        ' In a test process of its own, which the program's End ends with code 0; going on fails.
        Mouse("Window1.ButtonExit", "Down", 5, 5)
        Assert.Fail("the program went on after Exit")
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
