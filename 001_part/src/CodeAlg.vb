' Creates the runtime form, label, memory and button objects with WithEvents so their handlers
' below are wired automatically. The five button handlers share one data path through objects
' looked up by unique name: each click appends the button's text to Window1.Label1. If
' Window1.MemoryCleaning holds the clear-screen marker, the label and that marker are cleared
' first. The two forms share the same closing logic: a cancel flag blocks closing, a main form
' ends the application, and any other form is only hidden. proj.isCLOSING is shared state that
' links a main form's disposal to the closing of every other form.
Partial Module CodeAlg

    ''' <summary>
    ''' The Disposed and FormClosing handlers read MainForm and CancelClose from this form's Props,
    ''' so those settings decide whether closing it ends the program.
    ''' </summary>
    Public WithEvents Window10Window10 As New runF
    Public Window10Label10 As New runLb
    Public WithEvents Window10MemoryCleaning0 As New runM
    Public WithEvents Window10MemoryOperation0 As New runM
    Public WithEvents Window10MemoryNumber10 As New runM

    ''' <summary>
    ''' Runs after the form is gone, so it can only end the program; for a form not treated as main,
    ''' disposal ends nothing else.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Window10Window10.Disposed
        If DaOrNet(Window10Window10.Props.MainForm) Then
            ' The flag is set before Application.Exit so that when Exit raises FormClosing on the
            ' other open forms, their handlers take the exit branch instead of cancelling and
            ' hiding.
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Window10Window10_FormClosingNado(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Window10Window10.FormClosing
        ' CancelClose wins over everything, including a shutdown already in progress, so such a
        ' form never closes through this event.
        If DaOrNet(Window10Window10.Props.CancelClose) Then
            e.Cancel = True
        Else
            ' Both sides are upper-cased, so the MainForm setting matches the translated word
            ' regardless of case; proj.isCLOSING lets a non-main form close once shutdown has
            ' begun.
            If UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
                Window10Window10.Hide()
                Application.Exit()
            Else
                ' Cancelling and then hiding keeps the form object alive, so it can be shown again
                ' later with its controls intact.
                e.Cancel = True
                Window10Window10.Hide()
            End If
        End If
    End Sub

    Public WithEvents Window10Buttons1 As New runB

    Public Sub Window10Buttons1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10Buttons1.Click
        ' Clicks that arrive while the project is initializing are ignored.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' mycoll is built first and Zavershit is called last, so it brackets the handler's work
        ' for this Click event.
        Dim mycoll As New PropertysSobyt(Window10Buttons1.MyObj, e, Nothing, "Click")
        ' Both sides are upper-cased, so the marker matches in any letter case. Example: Label1
        ' shows "12", the marker is set, and a button with text "3" is clicked. The label is
        ' cleared and becomes "3", and the marker is emptied, so a following click on "4" gives
        ' "34".
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen")) Then
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
            RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""
        End If
        ' The appended text is read through mycoll.MyObj.obj, which comes from this button's
        ' MyObj, so the handler has no hard-coded digit or symbol.
        RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text
        mycoll.Zavershit()
    End Sub

    Public WithEvents Window10Buttons2 As New runB

    ''' <summary>
    ''' Same steps as the first button's handler; only the button whose text is appended differs.
    ''' </summary>
    Public Sub Window10Buttons2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10Buttons2.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim mycoll As New PropertysSobyt(Window10Buttons2.MyObj, e, Nothing, "Click")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen")) Then
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
            RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""
        End If
        RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text
        mycoll.Zavershit()
    End Sub

    Public WithEvents Window10Buttons3 As New runB

    Public Sub Window10Buttons3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10Buttons3.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim mycoll As New PropertysSobyt(Window10Buttons3.MyObj, e, Nothing, "Click")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen")) Then
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
            RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""
        End If
        RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text
        mycoll.Zavershit()
    End Sub

    Public WithEvents Window10Buttons4 As New runB

    Public Sub Window10Buttons4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10Buttons4.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim mycoll As New PropertysSobyt(Window10Buttons4.MyObj, e, Nothing, "Click")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen")) Then
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
            RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""
        End If
        RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text
        mycoll.Zavershit()
    End Sub

    Public WithEvents Window10Buttons5 As New runB

    Public Sub Window10Buttons5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10Buttons5.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim mycoll As New PropertysSobyt(Window10Buttons5.MyObj, e, Nothing, "Click")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen")) Then
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
            RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""
        End If
        RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text
        mycoll.Zavershit()
    End Sub

    ''' <summary>
    ''' The PoleznieObj instances are each built from a name string and are not referenced by any
    ''' handler here.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
    Public _Useful_objects0_Screen0 As New PoleznieObj("_Screen")
    Public _Useful_objects0_Files_and_paths0 As New PoleznieObj("_Files and paths")
    Public _Useful_objects0_Interrupts0 As New PoleznieObj("_Interrupts")
    Public _Useful_objects0_System0 As New PoleznieObj("_System")
    Public _Useful_objects0_Registry0 As New PoleznieObj("_Registry")
    Public _Useful_objects0_Call_event0 As New PoleznieObj("_Call event")
    Public _Useful_objects0_Text0 As New PoleznieObj("_Text")
    Public _Useful_objects0_Show_messange0 As New PoleznieObj("_Show messange")
    Public _Useful_objects0_Date0 As New PoleznieObj("_Date")
    Public _Useful_objects0_Advanced_tools0 As New PoleznieObj("_Advanced tools")

    ''' <summary>
    ''' Same shutdown rule as the first form: disposal ends the program only when DaOrNet accepts
    ''' its MainForm setting.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As Object, ByVal e As EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then
            e.Cancel = True
        Else
            ' A form matching the main setting hides itself before exiting, and any other form
            ' hides instead of closing unless shutdown is already under way.
            If UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
                _Useful_objects0_Useful_objects0.Hide()
                Application.Exit()
            Else
                e.Cancel = True
                _Useful_objects0_Useful_objects0.Hide()
            End If
        End If
    End Sub

End Module
