Imports System.IO
Imports System.Threading
Imports Xunit

' The download manager, driven through its window as Initial builds it, against the stand-in web
' server, which sends the file a piece every half second.
<TestCaseOrderer("InOrder", "Common")>
Public Class DownloadManager
    ''' <summary>
    ''' One folder for all tests; each test saves under its own name, so an earlier test's file
    ''' never satisfies a later File.Exists.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Ui.TempFolder()
    ' The desktop's xdg-open, which notes the folder it is asked to open.
    Private Shared ReadOnly Opened As String = Ui.Opener()
    ''' <summary>
    ''' The bytes the server sends, read once, to compare with each saved file.
    ''' </summary>
    Private Shared ReadOnly Served As Byte() = File.ReadAllBytes(Path.Combine(WebServer.Folder, "sites", "product.example", "download", "ProductEngLast.exe"))

    Public Sub New()
        WebServer.Start()
        Ui.Start()
    End Sub

    ''' <summary>The progress as the window shows it: the label's text and the bar's value.</summary>
    Private Shared Function Progress() As String
        ' For example "42% 42": the label's text, a space, then the bar's value.
        Return Ui.Run(Function() CType(Ui.Obj("Window1.LabelProgress"), runLb).Text & " " & CType(Ui.Obj("Window1.Progress bar1"), runPrB).Value)
    End Function

    Private Shared Function Percent() As Integer
        Return Ui.Run(Function() CType(Ui.Obj("Window1.Progress bar1"), runPrB).Value)
    End Function

    ''' <summary>
    ''' Gives the caption after the click, so the Pause button's change to "Resume" and back can be
    ''' checked.
    ''' </summary>
    Private Shared Function Click(name As String) As String
        Return Ui.Run(Function()
                          CType(Ui.Obj("Window1." & name), runB).PerformClick()
                          Return CType(Ui.Obj("Window1." & name), runB).Text
                      End Function)
    End Function

    ''' <summary>Clicks Download and answers the save dialog: saves as a path, or cancels for Nothing.</summary>
    Private Shared Sub Download(saveAs As String)
        ' Begin rather than Run, because the save dialog the click opens does not return until
        ' answered; Ui.Modal then finds that dialog.
        Ui.Begin(Sub() CType(Ui.Obj("Window1.ButtonDownload"), runB).PerformClick())
        Dim dialog As Form = Ui.Modal()
        If saveAs Is Nothing Then
            Ui.Click(dialog, "Cancel")
            Return
        End If
        Ui.Run(Sub()
                   ' The dialog offers the name of the file served.
                   Dim name As ComboBox = Ui.FileNameBox(dialog)
                   Assert.Equal("ProductEngLast.exe", name.Text)
                   name.Text = saveAs
               End Sub)
        Ui.Click(dialog, "Save")
    End Sub

    <Fact>
    Public Sub DownloadShowsItsProgressThenMovesTheFileToThePlaceChosenAndOpensItsFolder()
        Dim target As String = Path.Combine(Folder, "Product.exe")
        Download(target)
        ' The address the download uses is an https one.
        Assert.StartsWith("https://", Ui.Run(Function() CType(Ui.Obj("Window1.Internet1"), runI).Props.Urltogo))
        ' Waits until the download is under way, strictly between 0 and 100.
        Assert.True(Ui.WaitFor(Function() Percent() > 0 AndAlso Percent() < 100))
        Dim shown As String = Progress()
        ' The label must show the bar's own value with a percent sign: from "42% 42" the number
        ' after the space rebuilds "42% 42".
        Assert.Equal(shown.Split(" "c)(1) & "% " & shown.Split(" "c)(1), shown)
        ' Up to 30 seconds, as the server sends the file a piece at a time; the saved file must
        ' then match byte for byte.
        Assert.True(Ui.WaitFor(Function() File.Exists(target), 30))
        Assert.Equal(Served, File.ReadAllBytes(target))
        Assert.Equal("100% 100", Progress())
        ' The opener is given the folder of the saved file, with a line end.
        Assert.True(Ui.WaitFor(Function() File.Exists(Opened) AndAlso File.ReadAllText(Opened) = Folder & vbLf))
    End Sub

    <Fact>
    Public Sub PauseHoldsTheDownloadAndResumeGoesOnFromWhereItStopped()
        Dim target As String = Path.Combine(Folder, "Paused.exe")
        Download(target)
        Assert.True(Ui.WaitFor(Function() Percent() > 0 AndAlso Percent() < 100))
        ' The caption turns to "Resume" once paused.
        Assert.Equal("Resume", Click("ButtonPause"))
        ' 800 ms lets a piece already on its way land before the value is held; the next 1500 ms
        ' span three half-second pieces, so an unchanged value shows nothing more arrived.
        Thread.Sleep(800)
        Dim held As Integer = Percent()
        Thread.Sleep(1500)
        Assert.Equal(held, Percent())
        ' Resumed, the download still ends with the whole file, byte for byte.
        Assert.Equal("Pause", Click("ButtonPause"))
        Assert.True(Ui.WaitFor(Function() File.Exists(target), 30))
        Assert.Equal(Served, File.ReadAllBytes(target))
    End Sub

    <Fact>
    Public Sub CancelOrCancellingTheSaveDialogStopsTheDownloadAndReturnsToZero()
        Dim target As String = Path.Combine(Folder, "Cancelled.exe")
        Download(target)
        Assert.True(Ui.WaitFor(Function() Percent() > 0))
        Click("ButtonCancel")
        ' Cancel brings both the label and the bar back to "0% 0".
        Assert.True(Ui.WaitFor(Function() Progress() = "0% 0"))
        ' Cancelling the save dialog starts nothing: 1.5 seconds later, three pieces' time,
        ' progress is still zero and no file was written.
        Download(Nothing)
        Thread.Sleep(1500)
        Assert.Equal("0% 0", Progress())
        Assert.False(File.Exists(target))
    End Sub

    <Fact>
    Public Sub ADownloadThatTheServerCutsShortOrDoesNotAnswerEndsWithoutItsFile()
        Dim target As String = Path.Combine(Folder, "CutShort.exe")
        Download(target)
        Assert.True(Ui.WaitFor(Function() Percent() > 0 AndAlso Percent() < 100))
        ' The server goes away mid-download; the window returns to zero and no file appears.
        WebServer.Stop()
        Assert.True(Ui.WaitFor(Function() Progress() = "0% 0"))
        Assert.False(File.Exists(target))
        target = Path.Combine(Folder, "Unanswered.exe")
        ' With the server still stopped, this download gets no answer at all.
        Download(target)
        ' Up to 15 seconds for the Internet object to report that nothing is downloading any more.
        Assert.True(Ui.WaitFor(Function() CType(Ui.Obj("Window1.Internet1"), runI).Props.FileDownloading = "No", 15))
        Assert.Equal("0% 0", Progress())
        Assert.False(File.Exists(target))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
