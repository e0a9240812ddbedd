Option Strict Off
Option Explicit On
Partial Module CodeAlg

    ''' <summary>
    ''' Setting proj.isCLOSING before Application.Exit matters. Exit raises FormClosing on every
    ''' open window, and without the flag each non-main window would cancel its close and abort the
    ''' exit.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Window10.Disposed
        ' DaOrNet decides here whether this window is the main one, while the FormClosing handler
        ' below tests the same MainForm property by upper-casing it against trans("Да"), so a
        ' change to how MainForm is stored must keep both tests in step.
        If DaOrNet(Window10Window10.Props.MainForm) Then
            ' Nothing in this file sets proj.isCLOSING back to False, so once one main window is
            ' disposed every later FormClosing takes the exit branch.
            proj.isCLOSING = True
            ' Only a window whose MainForm passes the test reaches Exit. Disposing any other
            ' window ends nothing and leaves the message loop running.
            System.Windows.Forms.Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Each of the five forms in this file, Window1 to Window4 and _Useful objects, has its own
    ''' copy of this closing handler and the Disposed handler above, differing only in the form
    ''' named, so a change to the rules must be repeated in every copy.
    ''' </summary>
    Public Sub Window10Window10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing
        ' ForbidClose is checked first, so it blocks closing even for the main form and even while
        ' proj.isCLOSING is set. Such a window cancels Application.Exit.
        If DaOrNet(Window10Window10.Props.ForbidClose) Then
            ' The window stays open and visible here, unlike the non-main branch below, which also
            ' cancels but hides the form.
            e.Cancel = True
            ' Leaving now skips the branch that calls Application.Exit, so a window with
            ' ForbidClose set neither closes nor starts a shutdown.
            Exit Sub
        End If

        ' Both MainForm values are upper-cased before comparing, so any letter case of the
        ' translated word counts as the main form. proj.isCLOSING forces this branch during an
        ' application-wide exit.
        If UCase(Window10Window10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            ' Hiding before Exit takes the window off screen at once, before the other windows run
            ' their own closing handlers.
            Window10Window10.Hide()
            ' For the main form e.Cancel is left False, so its own close goes ahead together with
            ' the exit.
            System.Windows.Forms.Application.Exit()
        Else
            ' For a non-main window, cancelling and hiding keeps the form undisposed so it can be
            ' shown again. Letting the close finish would dispose it and raise the Disposed
            ' handler.
            e.Cancel = True
            ' The hidden form keeps its controls and their contents, so showing it again brings
            ' back the same state it had.
            Window10Window10.Hide()
        End If
    End Sub
    ''' <summary>
    ''' TextBoxAllow receives the sender, so one function serves every text box that routes KeyPress
    ''' here, and each KeyPress handler in this file is the same single line for a different box.
    ''' </summary>
    Public Sub Window10Text10_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window10Text10.KeyPress
        ' True discards the typed character, so TextBoxAllow returning True blocks the key.
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    ''' <summary>
    ''' More than one window may have MainForm set. Whichever of them is disposed first sets the
    ''' flag and ends the application.
    ''' </summary>
    Public Sub Window20Window20_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window20Window20.Disposed
        If DaOrNet(Window20Window20.Props.MainForm) Then
            proj.isCLOSING = True
            ' As in Window1, the flag is set before Exit, so Window2's own FormClosing and the
            ' other forms' handlers take the exit branch.
            System.Windows.Forms.Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Window2 follows the same order as Window1: ForbidClose first, then main form or shutdown,
    ''' otherwise cancel and hide.
    ''' </summary>
    Public Sub Window20Window20_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window20Window20.FormClosing
        If DaOrNet(Window20Window20.Props.ForbidClose) Then
            e.Cancel = True
            ' Returning here with Cancel set also vetoes an Application.Exit started by another
            ' window.
            Exit Sub
        End If

        ' During a shutdown proj.isCLOSING is True, so this window closes even when it is not
        ' marked as main.
        If UCase(Window20Window20.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            Window20Window20.Hide()
            System.Windows.Forms.Application.Exit()
        Else
            ' Cancelling keeps Window2 undisposed, so its controls, including ClientServer1 and
            ' the transcript in Text1, stay in memory while hidden.
            e.Cancel = True
            Window20Window20.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Text1, TextIp, TextPort and TextName in Window2 all filter keys through the same
    ''' TextBoxAllow check.
    ''' </summary>
    Public Sub Window20Text10_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window20Text10.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' TextIp's text becomes RemoteHost in Window2's button handler, so whatever this filter lets
    ''' through is what is used as the host.
    ''' </summary>
    Public Sub Window20TextIp0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window20TextIp0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' TextPort's text becomes RemotePort in the button handler below.
    ''' </summary>
    Public Sub Window20TextPort0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window20TextPort0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' TextName's text becomes Nameinnetwork, which the network handlers turn into the "name: "
    ''' prefix.
    ''' </summary>
    Public Sub Window20TextName0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window20TextName0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    ''' <summary>
    ''' Window3 repeats the Disposed logic of Window1 and Window2.
    ''' </summary>
    Public Sub Window30Window30_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window30Window30.Disposed
        If DaOrNet(Window30Window30.Props.MainForm) Then
            proj.isCLOSING = True
            System.Windows.Forms.Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Window3's closing follows the same three-step order as Window1's.
    ''' </summary>
    Public Sub Window30Window30_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window30Window30.FormClosing
        If DaOrNet(Window30Window30.Props.ForbidClose) Then
            e.Cancel = True
            Exit Sub
        End If

        ' When proj.isCLOSING is True this branch runs whatever MainForm holds.
        If UCase(Window30Window30.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            Window30Window30.Hide()
            System.Windows.Forms.Application.Exit()
        Else
            ' Cancel then Hide keeps Window3 available to be shown again.
            e.Cancel = True
            Window30Window30.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Window3's four boxes share the TextBoxAllow filter the same way as Window2's.
    ''' </summary>
    Public Sub Window30Text10_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window30Text10.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' This box feeds RemoteHost in Window3's button handler.
    ''' </summary>
    Public Sub Window30TextIp0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window30TextIp0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' This box feeds RemotePort in Window3's button handler.
    ''' </summary>
    Public Sub Window30TextPort0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window30TextPort0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' This box feeds Nameinnetwork in Window3's button handler.
    ''' </summary>
    Public Sub Window30TextName0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window30TextName0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub


    ''' <summary>
    ''' Window4 repeats the same Disposed logic.
    ''' </summary>
    Public Sub Window40Window40_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window40Window40.Disposed
        If DaOrNet(Window40Window40.Props.MainForm) Then
            proj.isCLOSING = True
            System.Windows.Forms.Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Window4's closing follows the same order as Window1's.
    ''' </summary>
    Public Sub Window40Window40_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window40Window40.FormClosing
        If DaOrNet(Window40Window40.Props.ForbidClose) Then
            e.Cancel = True
            Exit Sub
        End If

        ' The main-form test and the shutdown flag lead to the same exit branch.
        If UCase(Window40Window40.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            Window40Window40.Hide()
            System.Windows.Forms.Application.Exit()
        Else
            ' A non-main Window4 is hidden rather than closed, so it is not disposed.
            e.Cancel = True
            Window40Window40.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Window4's four boxes share the same TextBoxAllow filter.
    ''' </summary>
    Public Sub Window40Text10_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window40Text10.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' This box feeds RemoteHost in Window4's button handler.
    ''' </summary>
    Public Sub Window40TextIp0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window40TextIp0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' This box feeds RemotePort in Window4's button handler.
    ''' </summary>
    Public Sub Window40TextPort0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window40TextPort0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    ''' <summary>
    ''' This box feeds Nameinnetwork in Window4's button handler.
    ''' </summary>
    Public Sub Window40TextName0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window40TextName0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    ''' <summary>
    ''' _Useful objects is handled as a form like the numbered windows: it can be marked as main and
    ''' then ends the application when disposed.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING = True
            System.Windows.Forms.Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' As with the numbered windows, this form hides on close unless it is main, ForbidClose is
    ''' set, or a shutdown is under way.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose) Then
            e.Cancel = True
            Exit Sub
        End If

        ' In a shutdown started by another window this branch runs, so the form does not block the
        ' exit.
        If UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide()
            System.Windows.Forms.Application.Exit()
        Else
            ' Hiding instead of closing keeps this form's objects in memory for later use.
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If
    End Sub

    Public Sub Window10ClientServer10_Countchanged(ByVal sender As Object, ByVal e As WinsockCollectionCountChangedEventArgs) Handles Window10ClientServer10.CountChanged
        ' Events raised while RunProj.isINITIALIZATED is True are ignored. The check comes before
        ' PropertysSobyt is built, so no Zavershit call is owed.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Each handler builds PropertysSobyt first and calls Zavershit last. Adding an early exit
        ' between the two would skip Zavershit.
        Dim objsob As New PropertysSobyt(Window10ClientServer10.MyObj, e, Nothing, "Count changed")

        ' The whole item list is replaced from Clientsnames on every count change rather than
        ' being updated one entry at a time.
        RunProj.GetObjFromUniqName("Window1.List box1").Props.Items = RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Clientsnames

        ' Zavershit pairs with the PropertysSobyt built at the start, so any new step in a handler
        ' goes between the two.
        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window1 logs its own sent text to Text1 with no "YOU:" prefix, unlike Window2 to Window4,
    ''' and it does not reset a Textboxstring prefix.
    ''' </summary>
    Public Sub Window10ClientServer10_Sendtextcomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window10ClientServer10.SendTextComplete
        ' Each network and button handler repeats this initialization guard as its first
        ' statement.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The string passed here names the event, and each handler passes the name of its own
        ' event.
        Dim objsob As New PropertysSobyt(Window10ClientServer10.MyObj, e, Nothing, "Send text complete")

        ' The line is appended only when Senttext is not empty, so an empty send adds no blank
        ' line. For example, Text "a" with Senttext "hi" becomes "a" & "hi" & vbNewLine.
        If returnBoolean(RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Senttext <> "") Then RunProj.GetObjFromUniqName("Window1.Text1").Props.Text = RunProj.GetObjFromUniqName("Window1.Text1").Props.Text & RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Senttext & "" & vbNewLine & ""

        ' Zavershit runs whether or not a line was appended.
        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' A finished file send logs Sentfile to Window1's transcript.
    ''' </summary>
    Public Sub Window10ClientServer10_Sendfilecomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window10ClientServer10.SendFileComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The event args passed to PropertysSobyt are the WinsockSendEventArgs this handler
        ' received.
        Dim objsob As New PropertysSobyt(Window10ClientServer10.MyObj, e, Nothing, "Send file complete")

        ' Unlike sent text, the file name is appended with no empty check, so an empty Sentfile
        ' still adds a bare line break.
        RunProj.GetObjFromUniqName("Window1.Text1").Props.Text = RunProj.GetObjFromUniqName("Window1.Text1").Props.Text & RunProj.GetObjFromUniqName("Window1.ClientServer1").Props.Sentfile & "" & vbNewLine & ""

        ' This closes the event opened at the start of the handler.
        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window2 to Window4 each carry the same handler set for count change, text received, text
    ''' sent, connected, file sent and the connect button, differing only in the window named in
    ''' each unique name.
    ''' </summary>
    Public Sub Window20ClientServer10_Countchanged(ByVal sender As Object, ByVal e As WinsockCollectionCountChangedEventArgs) Handles Window20ClientServer10.CountChanged
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Count change is the one event here whose args type is
        ' WinsockCollectionCountChangedEventArgs.
        Dim objsob As New PropertysSobyt(Window20ClientServer10.MyObj, e, Nothing, "Count changed")

        ' After each handled count change the list box shows exactly the current Clientsnames
        ' value.
        RunProj.GetObjFromUniqName("Window2.List box1").Props.Items = RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Clientsnames
        ' This resets the input prefix to the network name plus ": ". For example, Nameinnetwork
        ' "Bob" gives "Bob: ". The same reset runs after a connection and after each sent text.
        RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Nameinnetwork & ": "

        ' The list and the prefix are both updated before Zavershit.
        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Received text goes into Text1 without the "YOU:" marker, which is how own lines and received
    ''' lines are told apart in the transcript.
    ''' </summary>
    Public Sub Window20ClientServer10_Textreceived(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window20ClientServer10.TextReceived
        If RunProj.isINITIALIZATED Then Exit Sub
        ' TextReceived passes plain EventArgs, unlike the send events, which pass
        ' WinsockSendEventArgs.
        Dim objsob As New PropertysSobyt(Window20ClientServer10.MyObj, e, Nothing, "Text received")

        ' Received text is appended with no empty check, so an empty Receivedtext adds a blank
        ' line.
        RunProj.GetObjFromUniqName("Window2.Text1").Props.Text = RunProj.GetObjFromUniqName("Window2.Text1").Props.Text & RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Receivedtext & "" & vbNewLine & ""

        ' Zavershit follows the append, as in every handler here.
        objsob.Zavershit()
    End Sub
    Public Sub Window20ClientServer10_Sendtextcomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window20ClientServer10.SendTextComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The label "Send text complete" matches the event this handler handles.
        Dim objsob As New PropertysSobyt(Window20ClientServer10.MyObj, e, Nothing, "Send text complete")

        ' The prefix is restored before the transcript is updated, and this happens even when
        ' Senttext is empty.
        RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Nameinnetwork & ": "

        ' Own messages get "YOU:" with no space, so "hi" appears as "YOU:hi". Empty sends are
        ' skipped.
        If returnBoolean(RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Senttext <> "") Then RunProj.GetObjFromUniqName("Window2.Text1").Props.Text = RunProj.GetObjFromUniqName("Window2.Text1").Props.Text & "YOU:" & RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Senttext & "" & vbNewLine & ""

        ' The transcript line and the prefix reset are both done before Zavershit.
        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Completing a connection sets the prefix so the first message carries the network name.
    ''' </summary>
    Public Sub Window20ClientServer10_Connectedtoserver(ByVal sender As Object, ByVal e As WinsockConnectedEventArgs) Handles Window20ClientServer10.ConnectedToServer
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window20ClientServer10.MyObj, e, Nothing, "Connected to server")

        ' Nameinnetwork is read at this moment, so a name changed later by the button shows up at
        ' the next reset.
        RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Nameinnetwork & ": "

        ' No transcript line is added for a connection.
        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Sent file names appear as plain lines, so in the transcript they look the same as received
    ''' text.
    ''' </summary>
    Public Sub Window20ClientServer10_Sendfilecomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window20ClientServer10.SendFileComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window20ClientServer10.MyObj, e, Nothing, "Send file complete")

        ' The file name is appended without a "YOU:" prefix or an empty check.
        RunProj.GetObjFromUniqName("Window2.Text1").Props.Text = RunProj.GetObjFromUniqName("Window2.Text1").Props.Text & RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Sentfile & "" & vbNewLine & ""

        ' Zavershit closes the file-send event.
        objsob.Zavershit()
    End Sub

    ''' <summary>
    ''' The button copies the three boxes into ClientServer1 as typed, with no trimming or checks
    ''' beyond the KeyPress filter.
    ''' </summary>
    Public Sub Window20Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window20Button10.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window20Button10.MyObj, e, Nothing, "Click")

        ' The client connects again with the address, port and name in its boxes.
        RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.RemoteHost = RunProj.GetObjFromUniqName("Window2.TextIp").Props.Text
        ' Under Option Strict Off this assignment of the box's text compiles without an explicit
        ' conversion.
        RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.RemotePort = RunProj.GetObjFromUniqName("Window2.TextPort").Props.Text
        ' Nameinnetwork is set last, and the prefix built from it changes at the next connect,
        ' count change or sent text.
        RunProj.GetObjFromUniqName("Window2.ClientServer1").Props.Nameinnetwork = RunProj.GetObjFromUniqName("Window2.TextName").Props.Text

        ' Zavershit ends the click event after all three values are set.
        objsob.Zavershit()
    End Sub

    ''' <summary>
    ''' Window3's handlers address its objects through "Window3." unique names. A copied handler
    ''' must have every "WindowN." string updated, or it will read and write another window's
    ''' controls.
    ''' </summary>
    Public Sub Window30ClientServer10_Countchanged(ByVal sender As Object, ByVal e As WinsockCollectionCountChangedEventArgs) Handles Window30ClientServer10.CountChanged
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window30ClientServer10.MyObj, e, Nothing, "Count changed")

        ' The whole list is replaced from Window3's own ClientServer1.
        RunProj.GetObjFromUniqName("Window3.List box1").Props.Items = RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Clientsnames
        RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Nameinnetwork & ": "

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Received text is appended to Window3's Text1 with a line break.
    ''' </summary>
    Public Sub Window30ClientServer10_Textreceived(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window30ClientServer10.TextReceived
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window30ClientServer10.MyObj, e, Nothing, "Text received")

        RunProj.GetObjFromUniqName("Window3.Text1").Props.Text = RunProj.GetObjFromUniqName("Window3.Text1").Props.Text & RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Receivedtext & "" & vbNewLine & ""

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window3 resets the prefix first, then logs non-empty sent text with "YOU:".
    ''' </summary>
    Public Sub Window30ClientServer10_Sendtextcomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window30ClientServer10.SendTextComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window30ClientServer10.MyObj, e, Nothing, "Send text complete")

        RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Nameinnetwork & ": "

        If returnBoolean(RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Senttext <> "") Then RunProj.GetObjFromUniqName("Window3.Text1").Props.Text = RunProj.GetObjFromUniqName("Window3.Text1").Props.Text & "YOU:" & RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Senttext & "" & vbNewLine & ""

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window3 sets its prefix once a connection is made.
    ''' </summary>
    Public Sub Window30ClientServer10_Connectedtoserver(ByVal sender As Object, ByVal e As WinsockConnectedEventArgs) Handles Window30ClientServer10.ConnectedToServer
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window30ClientServer10.MyObj, e, Nothing, "Connected to server")

        RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Nameinnetwork & ": "

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window3 logs the sent file name without a prefix or an empty check.
    ''' </summary>
    Public Sub Window30ClientServer10_Sendfilecomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window30ClientServer10.SendFileComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window30ClientServer10.MyObj, e, Nothing, "Send file complete")

        RunProj.GetObjFromUniqName("Window3.Text1").Props.Text = RunProj.GetObjFromUniqName("Window3.Text1").Props.Text & RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Sentfile & "" & vbNewLine & ""

        objsob.Zavershit()
    End Sub

    ''' <summary>
    ''' Window3's button copies host, port and name from its boxes into ClientServer1.
    ''' </summary>
    Public Sub Window30Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window30Button10.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window30Button10.MyObj, e, Nothing, "Click")

        RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.RemoteHost = RunProj.GetObjFromUniqName("Window3.TextIp").Props.Text
        RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.RemotePort = RunProj.GetObjFromUniqName("Window3.TextPort").Props.Text
        RunProj.GetObjFromUniqName("Window3.ClientServer1").Props.Nameinnetwork = RunProj.GetObjFromUniqName("Window3.TextName").Props.Text

        objsob.Zavershit()
    End Sub

    ''' <summary>
    ''' Window4 repeats the same handler set, using Window4 names throughout.
    ''' </summary>
    Public Sub Window40ClientServer10_Countchanged(ByVal sender As Object, ByVal e As WinsockCollectionCountChangedEventArgs) Handles Window40ClientServer10.CountChanged
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window40ClientServer10.MyObj, e, Nothing, "Count changed")

        RunProj.GetObjFromUniqName("Window4.List box1").Props.Items = RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Clientsnames
        RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Nameinnetwork & ": "

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Received text goes into Window4's transcript.
    ''' </summary>
    Public Sub Window40ClientServer10_Textreceived(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window40ClientServer10.TextReceived
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window40ClientServer10.MyObj, e, Nothing, "Text received")

        RunProj.GetObjFromUniqName("Window4.Text1").Props.Text = RunProj.GetObjFromUniqName("Window4.Text1").Props.Text & RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Receivedtext & "" & vbNewLine & ""

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' The prefix reset comes before the conditional "YOU:" line, as in Window2.
    ''' </summary>
    Public Sub Window40ClientServer10_Sendtextcomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window40ClientServer10.SendTextComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window40ClientServer10.MyObj, e, Nothing, "Send text complete")

        RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Nameinnetwork & ": "

        If returnBoolean(RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Senttext <> "") Then RunProj.GetObjFromUniqName("Window4.Text1").Props.Text = RunProj.GetObjFromUniqName("Window4.Text1").Props.Text & "YOU:" & RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Senttext & "" & vbNewLine & ""

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window4 sets its prefix on connection.
    ''' </summary>
    Public Sub Window40ClientServer10_Connectedtoserver(ByVal sender As Object, ByVal e As WinsockConnectedEventArgs) Handles Window40ClientServer10.ConnectedToServer
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window40ClientServer10.MyObj, e, Nothing, "Connected to server")

        RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Textboxstring = RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Nameinnetwork & ": "

        objsob.Zavershit()
    End Sub
    ''' <summary>
    ''' Window4 logs the sent file name as a plain line.
    ''' </summary>
    Public Sub Window40ClientServer10_Sendfilecomplete(ByVal sender As Object, ByVal e As WinsockSendEventArgs) Handles Window40ClientServer10.SendFileComplete
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window40ClientServer10.MyObj, e, Nothing, "Send file complete")

        RunProj.GetObjFromUniqName("Window4.Text1").Props.Text = RunProj.GetObjFromUniqName("Window4.Text1").Props.Text & RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Sentfile & "" & vbNewLine & ""

        objsob.Zavershit()
    End Sub

    ''' <summary>
    ''' Window4's button copies its three boxes into ClientServer1.
    ''' </summary>
    Public Sub Window40Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window40Button10.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim objsob As New PropertysSobyt(Window40Button10.MyObj, e, Nothing, "Click")

        ' RemoteHost takes TextIp's text unchanged.
        RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.RemoteHost = RunProj.GetObjFromUniqName("Window4.TextIp").Props.Text
        ' RemotePort takes TextPort's text unchanged.
        RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.RemotePort = RunProj.GetObjFromUniqName("Window4.TextPort").Props.Text
        ' The new name is used from the next prefix reset onward.
        RunProj.GetObjFromUniqName("Window4.ClientServer1").Props.Nameinnetwork = RunProj.GetObjFromUniqName("Window4.TextName").Props.Text

        objsob.Zavershit()
    End Sub

End Module
