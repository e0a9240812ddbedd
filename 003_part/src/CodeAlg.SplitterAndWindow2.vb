Partial Module CodeAlg
    Sub Window10LabelSplitter0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10LabelSplitter0.MouseDown
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10LabelSplitter0.MyObj, e, , "Mouse down")
        ' The marker is held: the stopwatch stops moving it, and MemorySplitter keeps the point pressed.
        RunProj.GetObjFromUniqName("Window1.Stopwatch1").Props.Stop()
        RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value = "Clicked"
        RunProj.GetObjFromUniqName("Window1.MemorySplitter").Props.Value = sobyt.ParamyUp(MyZnak & "MOUSE X")
        sobyt.Zavershit()
    End Sub
    Sub Window10LabelSplitter0_Mousemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10LabelSplitter0.MouseMove
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window10LabelSplitter0.MyObj, e, , "Mouse move")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value) = UCase("Clicked")) Then
            ' The marker follows the mouse; its middle (X + 7) stays on the track.
            RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X) + (ToDouble(sobyt.ParamyUp(MyZnak & "MOUSE X")) - ToDouble(RunProj.GetObjFromUniqName("Window1.MemorySplitter").Props.Value))
            If returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X) + 7 < ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.X)) Then
                RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.X) - 7
            ElseIf returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X) + 7 > ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.X) + ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.Width)) Then
                RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.X) + ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.Width) - 7
            End If
            ' The media seeks to the place the marker shows, the inverse of the stopwatch's Tick.
            ' Example: track X 7, width 450, marker X 218 of a 10000 total gives Round(218 * 10000 / 450) = 4844.
            RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition = Round((ToDouble(RunProj.GetObjFromUniqName("Window1.LabelSplitter").Props.X) + 7 - ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.X)) * _
            ToDouble(RunProj.GetObjFromUniqName("Window2.Media1").Props.Totalposition) / ToDouble(RunProj.GetObjFromUniqName("Window1.LabelTrack").Props.Width))
        End If
        sobyt.Zavershit()
    End Sub
    Sub Window20Media10_Created(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window20Media10.Created
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window20Media10.MyObj, e, , "Created")
        ' The picture fills its window, which it then follows by its anchor.
        RunProj.GetObjFromUniqName("Window2.Media1").Props.X = 0
        RunProj.GetObjFromUniqName("Window2.Media1").Props.Y = 0
        RunProj.GetObjFromUniqName("Window2.Media1").Props.Width = RunProj.GetObjFromUniqName("Window2.Window2").Props.Width
        RunProj.GetObjFromUniqName("Window2.Media1").Props.Height = RunProj.GetObjFromUniqName("Window2.Window2").Props.Height
        sobyt.Zavershit()
    End Sub
    Sub Window20Media10_Doubleclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window20Media10.DoubleClick
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window20Media10.MyObj, e, , "Double click")
        ' A double click on the picture, or Enter, maximizes the player or restores it, as ButtonMaximize does.
        Window10ButtonMaximize0_Mousedown(Window10ButtonMaximize0, Nothing)
        sobyt.Zavershit()
    End Sub
    Sub Window20Window20_Created(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window20Window20.Created
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim sobyt As New PropertysSobyt(Window20Window20.MyObj, e, , "Created")
        ' Window2 lies over Window1's Panel 2, as the caption and corner drags keep it; ButtonMaximize
        ' calls this again after the window's state changes.
        RunProj.GetObjFromUniqName("Window2.Window2").Props.X = ToDouble(RunProj.GetObjFromUniqName("Window1.Window1").Props.X) + ToDouble(RunProj.GetObjFromUniqName("Window1.Panel 2").Props.X)
        RunProj.GetObjFromUniqName("Window2.Window2").Props.Y = ToDouble(RunProj.GetObjFromUniqName("Window1.Window1").Props.Y) + ToDouble(RunProj.GetObjFromUniqName("Window1.Panel 2").Props.Y)
        RunProj.GetObjFromUniqName("Window2.Window2").Props.Width = RunProj.GetObjFromUniqName("Window1.Panel 2").Props.Width
        RunProj.GetObjFromUniqName("Window2.Window2").Props.Height = RunProj.GetObjFromUniqName("Window1.Panel 2").Props.Height
        sobyt.Zavershit()
    End Sub
End Module
