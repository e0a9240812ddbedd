' The network dice game, driven through its window as Initial builds it. Its opponent is a second
' ClientServer end in the test, as the other copy of the game has: it connects, reads the scores
' the game sends and sends its own.
Imports Xunit

''' <summary>
''' Order matters: the opponent connected in the first test, and the scores each test leaves, carry
''' into the next.
''' </summary>
<TestCaseOrderer("InOrder", "Common")>
Public Class NetworkGame
    ''' <summary>
    ''' This is shared because xUnit builds a new instance per test. It is set in the first test and
    ''' used by Send in later ones.
    ''' </summary>
    Private Shared opponent As runCS
    ''' <summary>
    ''' It collects the texts received by every end that OtherEnd makes, so the server end in the
    ''' client test adds to the same list.
    ''' </summary>
    Private Shared ReadOnly received As New List(Of String)

    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>A ClientServer end of the given type on this machine's port, started as Load starts it.</summary>
    Private Shared Function OtherEnd(type As String, port As String) As runCS
        ' The end is built on the program's thread, the same thread as the game's window and its
        ' controls.
        Return Ui.Run(Function()
                          Dim cs As New runCS
                          cs.Props.RemoteHost = "127.0.0.1"
                          cs.Props.RemotePort = port
                          cs.Props.ClientServerType = type
                          AddHandler cs.TextReceived, Sub() received.Add(cs.Props.ReceivedText)
                          ' The properties are set before Load, so the end starts with this host,
                          ' port and role.
                          cs.Load()
                          Return cs
                      End Function)
    End Function

    ' These read and act on the window's thread.
    Private Shared Function Shown(name As String) As String
        Return CStr(Ui.Obj("Window1." & name).Props.Text)
    End Function

    Private Shared Function MyTurn() As Boolean
        ' It is my turn only when the button reads "Throw bones!" and is enabled.
        Return Shown("ButtonBones") = "Throw bones!" AndAlso DaOrNet(Ui.Obj("Window1.ButtonBones").Props.Enabled)
    End Function

    Private Shared Function NewGame() As Boolean
        Return Shown("LabelYourScores") = "0" AndAlso Shown("LabelOpponentScores") = "0"
    End Function

    Private Shared Sub Type(name As String, text As String)
        Ui.Run(Sub() Ui.Obj("Window1." & name).Props.Text = text)
    End Sub

    Private Shared Sub Click(name As String)
        Ui.Run(Sub() CType(Ui.Obj("Window1." & name), runB).PerformClick())
    End Sub

    Private Shared Sub Send(text As String)
        Ui.Run(Sub() opponent.Props.Sendtoserver(text))
    End Sub

    <Fact>
    Public Sub TheOtherCopyConnectsAsClientAndTheServerMovesFirst()
        Dim port As String = Ui.FreePort()
        ' The game listens on the port in Text2. The opponent then joins as Client, which makes
        ' the game the server, and the server throws first.
        Type("Text2", port)
        Click("ButtonApply")
        opponent = OtherEnd("Client", port)
        Assert.True(Ui.WaitFor(Function() MyTurn() AndAlso NewGame()))
    End Sub

    <Fact>
    Public Sub AThrowAddsTheDieToTheTotalTellsTheOpponentAndWaits()
        Click("ButtonBones")
        Dim die As Integer = Ui.Run(Function() CInt(Shown("LabelBones")))
        Assert.InRange(die, 1, 6)
        ' On a fresh game the total starts at 0, so after one throw it equals the die.
        Assert.Equal(CStr(die), Ui.Run(Function() Shown("LabelYourScores")))
        Assert.Equal("Opponent's turn...", Ui.Run(Function() Shown("ButtonBones")))
        Assert.False(Ui.Run(Function() CType(Ui.Obj("Window1.ButtonBones"), Control).Enabled))
        ' The score arrives over TCP, hence the wait. The game sends its new total in the form
        ' "OpponentScores: n".
        Assert.True(Ui.WaitFor(Function() received.Contains("OpponentScores: " & die)))

        ' The opponent replies with its own total of 5. The game shows it and hands the turn back.
        Send("OpponentScores: 5")
        Assert.True(Ui.WaitFor(Function() Shown("LabelOpponentScores") = "5" AndAlso MyTurn()))
    End Sub

    <Fact>
    Public Sub AReceivedTextThatIsNoScoreIsIgnored()
        ' This text has no colon, so it must change nothing. It is sent before the valid one, so
        ' the wait for "6" also covers its arrival.
        Send("OpponentScores 40")
        Send("OpponentScores: 6")
        Assert.True(Ui.WaitFor(Function() Shown("LabelOpponentScores") = "6"))
        ' No modal box may be open, so the malformed text raised no message either.
        Assert.False(Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal)))
    End Sub

    <Fact>
    Public Sub TheFirstToReach33WinsTheOtherLosesAndANewGameStarts()
        ' A total of 33 reaches the winning score for the opponent, which brings up the losing
        ' box.
        Send("OpponentScores: 33")
        Dim box As Form = Ui.Modal()
        Assert.Equal("Game over...", box.Text)
        Ui.Click(box, "OK")
        Assert.True(Ui.WaitFor(Function() NewGame() AndAlso MyTurn()))

        ' Each die is at least 1, so 33 throws always reach 33. The Assert.Fail after the loop is
        ' reached only if the total did not grow.
        For throws As Integer = 1 To 33
            Dim before As Integer = Ui.Run(Function() received.Count)
            ' Begin is used because the throw that reaches 33 opens a modal box, and Run would
            ' block on it.
            Ui.Begin(Sub() CType(Ui.Obj("Window1.ButtonBones"), runB).PerformClick())
            ' The count is taken before the click, so this waits for this throw's own score
            ' message.
            Assert.True(Ui.WaitFor(Function() received.Count > before))
            Assert.InRange(Ui.Run(Function() CInt(Shown("LabelBones"))), 1, 6)
            ' Splitting "OpponentScores: 12" at the space gives "OpponentScores:" and "12", so the
            ' total is 12.
            Dim total As Integer = CInt(Ui.Run(Function() received.Last()).Split(" "c)(1))
            If total >= 33 Then
                box = Ui.Modal()
                Assert.Equal("Success!", box.Text)
                Ui.Click(box, "OK")
                Assert.True(Ui.WaitFor(Function() NewGame() AndAlso MyTurn()))
                Return
            End If
            ' The opponent answers 0 so its score stays at 0 and the turn comes back.
            Send("OpponentScores: 0")
            Assert.True(Ui.WaitFor(AddressOf MyTurn))
        Next
        Assert.Fail("33 throws did not reach 33")
    End Sub

    <Fact>
    Public Sub AsClientItConnectsToTheAddressAndPortApplied()
        Dim port As String = Ui.FreePort()
        Dim server As runCS = OtherEnd("Server", port)
        ' The role is picked in the one ComboBox inside ClientServer1. This time the test's end is
        ' the server.
        Ui.Run(Sub() CType(Ui.Obj("Window1.ClientServer1"), Control).Controls.OfType(Of ComboBox)().Single().SelectedItem = "Client")
        Type("Text1", "127.0.0.1")
        Type("Text2", port)
        Click("ButtonApply")
        ' The server end sees exactly one connected client.
        Assert.True(Ui.WaitFor(Function() server.Props.Clientsnames.Length = 1))
        ' As client, the game waits for the server to move first.
        Assert.True(Ui.WaitFor(Function() NewGame() AndAlso Shown("ButtonBones") = "Opponent's turn..."))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        ' Closing stays last so the earlier tests still have a running program.
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
