' Runs a dice game between two programs joined over a network connection, in which each side adds
' a random throw to its own score and sends the new total to the other side. A throw disables the
' local button and sends "OpponentScores: " followed by the total. The receiver shows that total,
' re-enables its own button, and both sides then run the winner check, which resets the game
' through the new-game handler once either total reaches 33. Most game handlers return at once
' while RunProj.isINITIALIZATED is true and run their body between creating a PropertysSobyt and
' calling Zavershit on it. The close and dispose handlers share proj.isCLOSING, so closing the
' main window ends the application instead of hiding windows.
Partial Module CodeAlg

    Public Sub Window10Window10_DisposedEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10Window10.Disposed

        ' Setting isCLOSING before Application.Exit makes the FormClosing handlers below take
        ' their exit branch for the windows still open, rather than cancelling and hiding them.
        If DaOrNet(Window10Window10.Props.MainForm) = True Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Window10Window10_FormClosingNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing

        ' ForbidClose is checked first, so it blocks closing even while the application is
        ' exiting.
        If DaOrNet(Window10Window10.Props.ForbidClose) = True Then
            e.Cancel = True

        ElseIf UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            Window10Window10.Hide()
            Application.Exit()
        Else
            ' A window that is not the main form cancels the close and is only hidden, so it can
            ' be shown again later.
            e.Cancel = True
            Window10Window10.Hide()
        End If

    End Sub

    Public Sub Window10Text10_KeyPressNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window10Text10.KeyPress
        ' A True result from TextBoxAllow marks the key as handled, which stops the character from
        ' reaching the box.
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Public Sub Window10Text20_KeyPressNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window10Text20.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed

        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) = True Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same close rules as the Window10Window10 handler above: ForbidClose cancels, the
    ''' main form or a set isCLOSING flag exits, and any other case hides the window.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing

        If DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose) = True Then
            e.Cancel = True

        ElseIf UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If

    End Sub

    Public Sub Window10ClientServer10_Connectionclient(ByVal sender As System.Object, ByVal e As WinsockConnectionRequestEventArgs) Handles Window10ClientServer10.ConnectionClient
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ClientServer10.MyObj, e, Nothing, "Connection client")

        ' Once a client has connected, Closelistener is called on the network object and a new
        ' game is started, giving the server the first turn.
        RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Closelistener()
        Window10NewGame0_Changedvalue(Window10NewGame0, Nothing)

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10ClientServer10_Connectedtoserver(ByVal sender As System.Object, ByVal e As WinsockConnectedEventArgs) Handles Window10ClientServer10.ConnectedToServer
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ClientServer10.MyObj, e, Nothing, "Connected to server")

        Window10NewGame0_Changedvalue(Window10NewGame0, Nothing)

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10ClientServer10_Textreceived(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ClientServer10.TextReceived
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ClientServer10.MyObj, e, Nothing, "Text received")
        ' The text is split on spaces. Part 1 must match the prefix that the throw handler sends,
        ' and part 2 is taken as the opponent's running total. Any other text is ignored.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Receivedtext, " ", 1)) = UCase("OpponentScores:")) Then
            RunProj.GetObjFromUniqName("Window1.LabelOpponentScores").Props.Text = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Receivedtext, " ", 2)
            RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Text = "Throw bones!"
            RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Enabled = "Yes"

            ' The winner check runs after the turn is handed back, so an opponent total of 33 or
            ' more ends the game as a loss here.
            Window10CheckWinner0_Changedvalue(Window10CheckWinner0, Nothing)
        End If

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10ButtonBones0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonBones0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ButtonBones0.MyObj, e, Nothing, "Click")
        RunProj.GetObjFromUniqName("Window1.LabelBones").Props.Text = Props.RandomNumber("6")
        ' The throw is added to the shown score as numbers. For example, a score of 30 and a throw
        ' of 4 gives 34.
        RunProj.GetObjFromUniqName("Window1.LabelYourScores").Props.Text = ToDouble(RunProj.GetObjFromUniqName("Window1.LabelYourScores").Props.Text) + ToDouble(RunProj.GetObjFromUniqName("Window1.LabelBones").Props.Text)

        ' The server sends to its clients and the client sends to the server, so the same message
        ' reaches the other player from either role.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Clientservertype) = UCase("server")) Then
            RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Sendtoclients("OpponentScores: " & RunProj.GetObjFromUniqName("Window1.LabelYourScores").Props.Text)
        Else
            RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Sendtoserver("OpponentScores: " & RunProj.GetObjFromUniqName("Window1.LabelYourScores").Props.Text)
        End If

        RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Text = "Opponent's turn..."
        RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Enabled = "No"

        ' The winner check runs after the total has been sent, so the other side also receives the
        ' final score before both reset.
        Window10CheckWinner0_Changedvalue(Window10CheckWinner0, Nothing)

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10ButtonApply0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonApply0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ButtonApply0.MyObj, e, Nothing, "Click")
        ' The server address and port typed beside "Server Ip:" and "Port:" go to the network object.
        RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.RemoteHost = RunProj.GetObjFromUniqName("Window1.Text1").Props.Text
        RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.RemotePort = RunProj.GetObjFromUniqName("Window1.Text2").Props.Text

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10CheckWinner0_Changedvalue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10CheckWinner0.ChangedValue
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10CheckWinner0.MyObj, e, Nothing, "Changed value")
        ' Your own total is tested first, so if both totals were at 33 or more, the win message is
        ' shown. For example, a score of 34 against 20 wins, and 12 against 33 loses.
        If returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.LabelYourScores").Props.Text) >= ToDouble("33")) Then
            RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Showmessage("Congratulation! You winner!", "ok", "default", "Success!")
            Window10NewGame0_Changedvalue(Window10NewGame0, Nothing)
        ElseIf returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.LabelOpponentScores").Props.Text) >= ToDouble("33")) Then
            RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Showmessage("Sorry. You lose.", "ok", "default", "Game over...")
            Window10NewGame0_Changedvalue(Window10NewGame0, Nothing)
        End If
        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10NewGame0_Changedvalue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10NewGame0.ChangedValue
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10NewGame0.MyObj, e, Nothing, "Changed value")
        ' Both scores are reset to "0" and the button is disabled on both sides. Only the side
        ' whose type is "server" turns it back on, so the server always throws first in a new
        ' game.
        RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Text = "Opponent's turn..."
        RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Enabled = "No"
        RunProj.GetObjFromUniqName("Window1.LabelYourScores").Props.Text = "0"
        RunProj.GetObjFromUniqName("Window1.LabelOpponentScores").Props.Text = "0"

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Clientservertype) = UCase("server")) Then
            RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Text = "Throw bones!"
            RunProj.GetObjFromUniqName("Window1.ButtonBones").Props.Enabled = "Yes"
        End If

        _MyObjectEventInstance.Zavershit()
    End Sub
End Module
