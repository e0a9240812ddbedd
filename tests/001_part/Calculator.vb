Imports Xunit

' The four-function calculator, driven by clicking the buttons of its window.
<TestCaseOrderer("InOrder", "Common")>
Public Class Calculator
    ''' <summary>
    ''' Each test gets a new instance, so Ui.Start is called before every test, but the tests run in
    ''' source order and share the calculator's display: each test starts from what the one before
    ''' it left.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>Clicks the buttons with these captions in turn and returns the display.</summary>
    Private Shared Function Clicks(captions As String) As String
        Dim window As Form = CType(Ui.Obj("Window1.Window1"), Form)
        For Each caption As String In captions.Split(" "c)
            Ui.Click(window, caption)
        Next
        Return Ui.Run(Function() CStr(Ui.Obj("Window1.Label1").Props.Text))
    End Function

    ''' <summary>Empties the display with Backspace.</summary>
    Private Shared Sub Clear()
        ' At most 20 Backspaces, stopping as soon as the display reads "".
        For i As Integer = 1 To 20
            If Clicks("Backspace") = "" Then Return
        Next
    End Sub

    <Fact>
    Public Sub DigitsAppendTheirCaptions()
        Assert.Equal("12", Clicks("1 2"))
        Assert.Equal("1290", Clicks("9 0"))
    End Sub

    <Fact>
    Public Sub BackspaceRemovesTheLastCharacterAndLeavesAnEmptyDisplayAsItIs()
        ' Starts from the "1290" left by DigitsAppendTheirCaptions: one Backspace leaves "129",
        ' and three more empty it.
        Assert.Equal("129", Clicks("Backspace"))
        Assert.Equal("", Clicks("Backspace Backspace Backspace"))
        Assert.Equal("", Clicks("Backspace"))
    End Sub

    <Fact>
    Public Sub EqualsAppliesTheOperatorToTheStoredNumberAndTheDisplay()
        Assert.Equal("42", Clicks("1 2 + 3 0 ="))
        Clear()
        Assert.Equal("6", Clicks("1 0 - 4 ="))
        Clear()
        Assert.Equal("42", Clicks("6 * 7 ="))
        Clear()
        ' CStr(2.5) follows the current culture's decimal separator, as the display does.
        Assert.Equal(CStr(2.5), Clicks("1 0 / 4 ="))
        ' An operator right after = takes the result 2.5 as its stored number: 2.5 * 2 = 5.
        Assert.Equal("5", Clicks("* 2 ="))
    End Sub

    <Fact>
    Public Sub AnOperatorFinishesThePendingWorkAndTheNextDigitStartsANewNumber()
        Clear()
        ' Clicking * completes 5 + 3 and shows 8. The next digit, 2, replaces the display instead
        ' of being appended to it, and = then gives 8 * 2 = 16.
        Assert.Equal("8", Clicks("5 + 3 *"))
        Assert.Equal("2", Clicks("2"))
        Assert.Equal("16", Clicks("="))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
