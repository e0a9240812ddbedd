' The trial-period window, driven through its buttons as Initial builds it. The run-time keeps the
' trial's start in the user's data folder; these tests point it at a temporary folder of their
' own, so no run sees another's trial.
Imports System.IO
Imports Xunit

''' <summary>
''' The tests depend on running in the order written: AClockSetBackGivesNoDaysBack and
''' RefreshReadsTheStateAgainAndShowsTheRemark call Store without clicking Start, so they need the
''' trial file that StartTrialKeepsTheFirstStartAndCountsDownWithTheDate made.
''' </summary>
<TestCaseOrderer("InOrder", "Common")>
Public Class TrialPeriod
    ''' <summary>
    ''' Computed once for the class, so every test uses the same data folder and the stored trial
    ''' carries over from one test to the next.
    ''' </summary>
    Private Shared ReadOnly Data As String = Path.Combine(Ui.TempFolder(), "data")

    Public Sub New()
        ' Set before Ui.Start, so the program started there keeps its data under Data.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Data)
        Ui.Start()
    End Sub

    Private Shared Function Shown(name As String) As String
        Return Ui.Run(Function() CStr(Ui.Obj("Window1." & name).Props.Text))
    End Function

    Private Shared Sub Click(name As String)
        Ui.Run(Sub() CType(Ui.Obj("Window1." & name), runB).PerformClick())
    End Sub

    ''' <summary>The test's own change of the stored trial: its start and the latest day seen.</summary>
    Private Shared Sub Store(start As Date, seen As Date)
        ' Single throws unless the run-time has written exactly one such file, so Store works only
        ' after a Start has stored the trial; the search is recursive because this code does not
        ' fix the subfolder.
        Dim file As String = Directory.GetFiles(Data, "Window1.Trial1", SearchOption.AllDirectories).Single()
        ' Line one is the start and line two the latest day seen, both as yyyy-MM-dd.
        IO.File.WriteAllLines(file, {start.ToString("yyyy-MM-dd"), seen.ToString("yyyy-MM-dd")})
    End Sub

    <Fact>
    Public Sub AtStartTheWindowShowsTheTrialNotStarted()
        Assert.Equal("No", Shown("LabelStart"))
        Assert.Equal("30", Shown("LabelDays"))
        Assert.Equal("No", Shown("LabelRegistr"))
        Assert.Equal("", Shown("LabelRemark"))
        ' The ID box is filled even before any trial has started.
        Assert.NotEqual("", Shown("TextID"))
    End Sub

    <Fact>
    Public Sub StartTrialKeepsTheFirstStartAndCountsDownWithTheDate()
        Click("ButtonStart")
        Assert.Equal(Today.ToShortDateString(), Shown("LabelStart"))
        Assert.Equal("30", Shown("LabelDays"))
        ' With the start moved three days back, the second Start keeps that stored start instead
        ' of restarting, and 30 - 3 = 27 days remain.
        Store(Today.AddDays(-3), Today)
        Click("ButtonStart")
        Assert.Equal(Today.AddDays(-3).ToShortDateString(), Shown("LabelStart"))
        Assert.Equal("27", Shown("LabelDays"))
    End Sub

    <Fact>
    Public Sub AClockSetBackGivesNoDaysBack()
        ' Start three days back and latest day seen two days ahead: counted to the later day seen,
        ' 3 + 2 = 5 days have gone and 30 - 5 = 25 remain, not 27.
        Store(Today.AddDays(-3), Today.AddDays(2))
        Click("ButtonRefresh")
        Assert.Equal("25", Shown("LabelDays"))
    End Sub

    <Fact>
    Public Sub CancelActivationIsRefusedByTheLicenceServer()
        Dim failed As Integer
        Dim trial As runTr = Ui.Run(Function() CType(Ui.Obj("Window1.Trial1"), runTr))
        AddHandler trial.Activationfailed, Sub() failed += 1
        Click("ButtonCancel")
        ' The event fires exactly once for the one refused activation.
        Assert.Equal(1, failed)
        Assert.Equal("No", Shown("LabelRegistr"))
        Assert.Equal("Remark: The licence server refused the activation", Shown("LabelRemark"))
    End Sub

    <Fact>
    Public Sub RefreshReadsTheStateAgainAndShowsTheRemark()
        ' 31 days after the start the count shows 0, not -1, and the Start click below does not
        ' begin a new trial.
        Store(Today.AddDays(-31), Today)
        Click("ButtonRefresh")
        Assert.Equal("0", Shown("LabelDays"))
        Assert.Equal("Remark: The trial period is over", Shown("LabelRemark"))
        Click("ButtonStart")
        Assert.Equal("0", Shown("LabelDays"))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
