' Handles the mouse and timer events for a media player's control bar: volume up, minimize,
' maximize or restore, exit, and a periodic tick that polls the keyboard and moves a position
' marker. Every handler returns at once while RunProj.isINITIALIZATED is True. Otherwise it wraps
' its work in a PropertysSobyt object, finishes it with Zavershit, and finds each control by its
' unique name through RunProj.GetObjFromUniqName. The tick handler calls other click handlers
' directly, so those handlers run from the timer as well as from their own events.
Partial Module CodeAlg

    Sub Window10ButtonLoud0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ButtonLoud0.MouseDown
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10ButtonLoud0.MyObj, e, , "Mouse down")
        ' Volume rises in steps of 100 and is capped at 1000, so 950 becomes 1000 rather than
        ' 1050.
        If returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume) + 100 < 1000) Then
            RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume = ToDouble(RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume) + 100
        Else
            RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume = 1000
        End If
        ' Focus goes back to Window1.ButtonFile after the button acts, as it does in the minimize
        ' and maximize handlers.
        RunProj.GetObjFromUniqName("Window1.ButtonFile").Props.Focus()
        sobyt.Zavershit()
    End Sub
    Sub Window10ButtonMinimize0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ButtonMinimize0.MouseDown
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10ButtonMinimize0.MyObj, e, , "Mouse down")
        RunProj.GetObjFromUniqName("Window1.ButtonFile").Props.Focus()
        ' Minimizing Window1 also hides Window2 by setting its Visible property to the string
        ' "No".
        RunProj.GetObjFromUniqName("Window1.Window1").Props.Windowstate = "minimized"
        RunProj.GetObjFromUniqName("Window2.Window2").Props.Visible = "No"
        sobyt.Zavershit()
    End Sub
    Sub Window10ButtonMaximize0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ButtonMaximize0.MouseDown
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10ButtonMaximize0.MyObj, e, , "Mouse down")
        ' The comparison ignores case, so any state other than normal, for example maximized,
        ' switches back to normal.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Window1").Props.Windowstate) = UCase("normal")) Then
            RunProj.GetObjFromUniqName("Window1.Window1").Props.Windowstate = "maximized"
        Else
            RunProj.GetObjFromUniqName("Window1.Window1").Props.Windowstate = "normal"
        End If
        ' Calls the Window20 Created handler directly with no event arguments once the window
        ' state has changed.
        Window20Window20_Created(Window20Window20, Nothing)
        RunProj.GetObjFromUniqName("Window1.ButtonFile").Props.Focus()
        sobyt.Zavershit()
    End Sub
    Sub Window10ButtonExit0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ButtonExit0.MouseDown
        If RunProj.isINITIALIZATED = True Then Exit Sub
        ' The End statement that follows stops the whole program at once.
        Dim sobyt As New PropertysSobyt(Window10ButtonExit0.MyObj, e, , "Mouse down")
        End
        sobyt.Zavershit()
    End Sub
    Sub Window10Stopwatch10_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Stopwatch10.Tick
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10Stopwatch10.MyObj, e, , "Tick")
        ' Copies the last key reported by the _Useful objects._System object into MemoryKey. The
        ' comparisons below ignore case: Right and Left call the tool arrow handlers, space calls
        ' the play handler, and return calls the media double-click handler.
        RunProj.GetObjFromUniqName("Window1.MemoryKey").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._System").Props.Keyboardkey
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryKey").Props.Value) = UCase("Right")) Then
            Window10ToolRight0_Click(Window10ToolRight0, Nothing)
        ElseIf returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryKey").Props.Value) = UCase("Left")) Then
            Window10ToolLeft0_Click(Window10ToolLeft0, Nothing)
        ElseIf returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryKey").Props.Value) = UCase("space")) Then
            Window10ToolPlay0_Click(Window10ToolPlay0, Nothing)
        ElseIf returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryKey").Props.Value) = UCase("return")) Then
            Window20Media10_Doubleclick(Window20Media10, Nothing)
        End If
        RunProj.GetObjFromUniqName("Window1.LabelTime").Props.Text = RunProj.GetObjFromUniqName("Window2.Media1").Props.Playtime
        ' The marker moves only when Totalposition is positive, which also keeps the division
        ' below from dividing by zero. For example, track X 20, width 400, Playposition 30 and
        ' Totalposition 120 give 20 + Round(30 × 400 / 120) − 7 = 113.
        If returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window2.Media1").Props.Totalposition) > 0) Then
            RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.X) + _
            ToDouble(Round(ToDouble(RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition) * (ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.Width) / _
            ToDouble(RunProj.GetObjFromUniqName("Window2.Media1").Props.Totalposition)))) - 7
        End If
        sobyt.Zavershit()
    End Sub
    Sub Window10LabelSplitter0_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10LabelSplitter0.MouseUp
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10LabelSplitter0.MyObj, e, , "Mouse up")
        ' Releasing the splitter clears MemoryMove and calls Start on Window1.Stopwatch1.
        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = ""
        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Start()
        sobyt.Zavershit()
    End Sub
    Sub Window10LabelSplitter0_Mouseenter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10LabelSplitter0.MouseEnter
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10LabelSplitter0.MyObj, e, , "Mouse enter")
        ' Entering the splitter clears MemoryMove but, unlike mouse up, does not start the
        ' stopwatch.
        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = ""
        sobyt.Zavershit()
    End Sub

End Module
