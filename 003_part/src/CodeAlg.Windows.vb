' Event handlers that tie the project's windows and controls to runtime behaviour: closing, timer
' counting, media refresh and dragging Window1 by its label or panel. Each form's Disposed and
' FormClosing handlers share proj.isCLOSING, so once a main form is disposed, later closes end the
' application instead of hiding a form. The mouse handlers on Window1's label and panel form a
' drag. Mouse down stops Stopwatch1 and stores "Clicked" plus the press position in MemoryMove,
' MemoryMoveX and MemoryMoveY; mouse move shifts Window1 and re-places Window2 while that flag
' holds; mouse up or enter clears it and restarts the stopwatch.
Partial Module CodeAlg

    ''' <summary>
    ''' When the disposed form is marked as the project's main form, proj.isCLOSING is raised before
    ''' Application.Exit, so the FormClosing handlers that run for other open forms during the exit
    ''' close them instead of cancelling and hiding.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(sender As System.Object, e As System.EventArgs) Handles Window10Window10.Disposed

        If DaOrNet(Window10Window10.Props.MainForm) Then

            proj.isCLOSING = True

            Application.Exit()

        End If

    End Sub
    Public Sub Window10Window10_FormClosingNado(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing

        ' CancelClose takes priority: while it holds, the form neither hides nor triggers an exit,
        ' whatever MainForm says.
        If DaOrNet(Window10Window10.Props.CancelClose) Then

            e.Cancel = True

        Else

            ' The main-form test compares MainForm with trans("Да") case-insensitively. The
            ' proj.isCLOSING term lets any form close once shutdown has begun.
            If UCase(Window10Window10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then

                ' если форма пишется как главная форма проекта и программа закрывается 

                Window10Window10.Hide()

                ' то закрыть приложение

                Application.Exit()

                ' и выполнить закрытие

            Else

                ' иначе закрытие не расматриваем, а просто прячем форму

                e.Cancel = True

                ' A form that is not the main one is only hidden after the close is cancelled, so
                ' the form object is not disposed and can be shown again with its state intact.
                Window10Window10.Hide()

            End If

        End If

    End Sub
    Public Sub Window10Stopwatch10_TickNado(sender As System.Object, e As System.EventArgs) Handles Window10Stopwatch10.Tick

        ' Counts elapsed ticks, one per timer interval; nothing in these handlers resets the
        ' count.
        Window10Stopwatch10.Props.IntervalCount += 1

    End Sub
    ''' <summary>
    ''' Window2 follows the same shutdown rule as Window1.
    ''' </summary>
    Public Sub Window20Window20_DisposedEnd(sender As System.Object, e As System.EventArgs) Handles Window20Window20.Disposed

        If DaOrNet(Window20Window20.Props.MainForm) Then

            proj.isCLOSING = True

            Application.Exit()

        End If

    End Sub
    ''' <summary>
    ''' Same three-way decision as Window1: CancelClose keeps it open, main form or shutdown exits,
    ''' otherwise hide.
    ''' </summary>
    Public Sub Window20Window20_FormClosingNado(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Window20Window20.FormClosing

        If DaOrNet(Window20Window20.Props.CancelClose) Then

            e.Cancel = True

        Else

            If UCase(Window20Window20.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then

                ' если форма пишется как главная форма проекта и программа закрывается 

                Window20Window20.Hide()

                ' то закрыть приложение

                Application.Exit()

                ' и выполнить закрытие

            Else

                ' иначе закрытие не расматриваем, а просто прячем форму

                e.Cancel = True

                Window20Window20.Hide()

            End If

        End If

    End Sub
    Public Sub Window20Media10_SizeChangedNado(sender As System.Object, e As System.EventArgs) Handles Window20Media10.SizeChanged

        Window20Media10.Props.Refresh()

    End Sub
    ''' <summary>
    ''' The helper form follows the same dispose and closing rules as the windows above.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(sender As System.Object, e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed

        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then

            proj.isCLOSING = True

            Application.Exit()

        End If

    End Sub
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing

        If DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then

            e.Cancel = True

        Else

            If UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then

                ' если форма пишется как главная форма проекта и программа закрывается 

                _Useful_objects0_Useful_objects0.Hide()

                ' то закрыть приложение

                Application.Exit()

                ' и выполнить закрытие

            Else

                ' иначе закрытие не расматриваем, а просто прячем форму

                e.Cancel = True

                _Useful_objects0_Useful_objects0.Hide()

            End If

        End If

    End Sub
    Public Sub Window10Label10_Mouseup(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Window10Label10.MouseUp

        ' Every mouse handler returns at once while RunProj.isINITIALIZATED is true, so events
        ' raised during setup leave the shared drag values untouched.
        If RunProj.isINITIALIZATED Then Exit Sub

        ' PropertysSobyt wraps the event for this control; ParamyUp later supplies the mouse
        ' coordinates from it, and each handler ends with Zavershit.
        Dim PrstVarsSobyt As New PropertysSobyt(Window10Label10.MyObj, e, Nothing, "Mouse up")
        '---------------------------------------------------------------------------------------

        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = ""

        ' Releasing the button ends the drag: the cleared MemoryMove makes Mousemove skip its
        ' moves, and Stopwatch1, stopped on mouse down, runs again.
        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Start()

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
    Public Sub Window10Label10_Mouseenter(sender As System.Object, e As System.EventArgs) Handles Window10Label10.MouseEnter

        If RunProj.isINITIALIZATED Then Exit Sub

        Dim PrstVarsSobyt As New PropertysSobyt(Window10Label10.MyObj, e, Nothing, "Mouse enter")
        '---------------------------------------------------------------------------------------

        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = ""

        ' Entering the label also clears the flag and restarts Stopwatch1, so a pending drag ends
        ' when the pointer comes back over the label.
        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Start()

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
    Public Sub Window10Label10_Mousemove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Window10Label10.MouseMove

        If RunProj.isINITIALIZATED Then Exit Sub

        Dim PrstVarsSobyt As New PropertysSobyt(Window10Label10.MyObj, e, Nothing, "Mouse move")
        '---------------------------------------------------------------------------------------

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value) = UCase("Clicked")) Then

            ' The new X is the old X plus the distance from the stored press point, e.g. Window1.X
            ' 100, MemoryMoveX 10, MOUSE X 15 gives 105. MemoryMoveX is not updated here, so every
            ' move measures from the press position.
            RunProj.GetObjFromUniqName("Window1.Window1").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.Window1").Props.X) + (ToDouble(PrstVarsSobyt.ParamyUp(MyZnak & "MOUSE X")) - ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryMoveX").Props.Value))

            RunProj.GetObjFromUniqName("Window1.Window1").Props.Y = ToDouble(RunProj.GetObjFromUniqName("Window1.Window1").Props.Y) + (ToDouble(PrstVarsSobyt.ParamyUp(MyZnak & "MOUSE Y")) - ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryMoveY").Props.Value))

            ' Window2 is re-placed after Window1 has moved, at Window1's position plus Panel 2's
            ' offset, e.g. 105 + 20 gives 125. This keeps Window2 over Panel 2 during the drag,
            ' and the order matters because it reads the updated Window1.X.
            RunProj.GetObjFromUniqName("Window2.Window2").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.Window1").Props.X) + ToDouble(RunProj.GetObjFromUniqName("Window1.Panel 2").Props.X)

            RunProj.GetObjFromUniqName("Window2.Window2").Props.Y = ToDouble(RunProj.GetObjFromUniqName("Window1.Window1").Props.Y) + ToDouble(RunProj.GetObjFromUniqName("Window1.Panel 2").Props.Y)

        End If

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
    Public Sub Window10Label10_Mousedown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Window10Label10.MouseDown

        If RunProj.isINITIALIZATED Then Exit Sub

        Dim PrstVarsSobyt As New PropertysSobyt(Window10Label10.MyObj, e, Nothing, "Mouse down")
        '---------------------------------------------------------------------------------------

        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Stop()

        ' The "Clicked" flag is what Mousemove checks, and the press coordinates stored next stay
        ' fixed for the whole drag.
        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = "Clicked"

        RunProj.GetObjFromUniqName("Window1.MemoryMoveX").Props.Value = PrstVarsSobyt.ParamyUp(MyZnak & "MOUSE X")

        RunProj.GetObjFromUniqName("Window1.MemoryMoveY").Props.Value = PrstVarsSobyt.ParamyUp(MyZnak & "MOUSE Y")

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
    Public Sub Window10PanelSE0_Mousedown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Window10PanelSE0.MouseDown

        If RunProj.isINITIALIZATED Then Exit Sub

        ' The panel starts the same drag as the label and writes the same MemoryMove values, so
        ' both handles drive one shared drag state.
        Dim PrstVarsSobyt As New PropertysSobyt(Window10PanelSE0.MyObj, e, Nothing, "Mouse down")
        '---------------------------------------------------------------------------------------

        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Stop()

        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = "Clicked"

        RunProj.GetObjFromUniqName("Window1.MemoryMoveX").Props.Value = PrstVarsSobyt.ParamyUp(MyZnak & "MOUSE X")

        RunProj.GetObjFromUniqName("Window1.MemoryMoveY").Props.Value = PrstVarsSobyt.ParamyUp(MyZnak & "MOUSE Y")

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
    Public Sub Window10PanelSE0_Mouseup(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Window10PanelSE0.MouseUp

        If RunProj.isINITIALIZATED Then Exit Sub

        ' Same release step as the label: clear the flag, then restart Stopwatch1.
        Dim PrstVarsSobyt As New PropertysSobyt(Window10PanelSE0.MyObj, e, Nothing, "Mouse up")
        '---------------------------------------------------------------------------------------

        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = ""

        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Start()

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
    Public Sub Window10PanelSE0_Mouseenter(sender As System.Object, e As System.EventArgs) Handles Window10PanelSE0.MouseEnter

        If RunProj.isINITIALIZATED Then Exit Sub

        ' Entering the panel ends any pending drag in the same way as entering the label.
        Dim PrstVarsSobyt As New PropertysSobyt(Window10PanelSE0.MyObj, e, Nothing, "Mouse enter")
        '---------------------------------------------------------------------------------------

        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = ""

        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Start()

        '---------------------------------------------------------------------------------------

        PrstVarsSobyt.Zavershit()

    End Sub
End Module
