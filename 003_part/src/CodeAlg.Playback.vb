' Event handlers for a two-window media player: transport buttons, opening a file, volume, and
' resizing the main window by dragging. Each handler does nothing while RunProj.isINITIALIZATED is
' True, creates a PropertysSobyt for its event and calls Zavershit on it at the end. Controls are
' found by their "Window.Object" unique names, and handlers share state only through control
' properties: the ToolPlay image doubles as the play/pause flag, and MemoryMove holds the drag
' state. Window2 is kept the same size as Window1's "Panel 2", and Media1 lives in Window2.
Partial Module CodeAlg
''' <summary>
''' Resizes only while MemoryMove's value is "Clicked", compared case-insensitively through UCase.
''' </summary>
Public Sub Window10PanelSE0_Mousemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10PanelSE0.MouseMove
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10PanelSE0.MyObj, e, Nothing, "Mouse move")
If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value) = UCase("Clicked")) Then
' Adds the gap between the current mouse position and the stored MemoryMoveX to the width. For
' example, width 400, mouse X 130 and stored X 100 give 430. The stored values are not changed
' here.
peremens.RunProj.GetObjFromUniqName("Window1.Window1").Props.Width = peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window1.Window1").Props.Width, String)) + (peremens.ToDouble(CType(sobyt.ParamyUp(peremens.MyZnak + "MOUSE X"), String)) - peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window1.MemoryMoveX").Props.Value, String)))
peremens.RunProj.GetObjFromUniqName("Window1.Window1").Props.Height = peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window1.Window1").Props.Height, String)) + (peremens.ToDouble(CType(sobyt.ParamyUp(peremens.MyZnak + "MOUSE Y"), String)) - peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window1.MemoryMoveY").Props.Value, String)))
' Copies Panel 2's size to Window2 after Window1 changes, so the media window follows the panel.
peremens.RunProj.GetObjFromUniqName("Window2.Window2").Props.Width = peremens.RunProj.GetObjFromUniqName("Window1.Panel 2").Props.Width
peremens.RunProj.GetObjFromUniqName("Window2.Window2").Props.Height = peremens.RunProj.GetObjFromUniqName("Window1.Panel 2").Props.Height
End If
sobyt.Zavershit()
End Sub
Public Sub Window10ToolStop0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolStop0.Click
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ToolStop0.MyObj, e, Nothing, "Click")
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Stopmovie()
' Stopped, the next click plays.
peremens.RunProj.GetObjFromUniqName("Window1.ToolPlay").Props.Image = "Media\Play.png"
sobyt.Zavershit()
End Sub
''' <summary>
''' The current image path is the player state. The Play image means stopped or paused, so a click
''' starts playback, shows Pause and puts the file name in Label1. Any other image pauses playback
''' and shows Play again.
''' </summary>
Public Sub Window10ToolPlay0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolPlay0.Click
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ToolPlay0.MyObj, e, Nothing, "Click")
If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Window1.ToolPlay").Props.Image) = UCase("Media\Play.png")) Then
peremens.RunProj.GetObjFromUniqName("Window1.ToolPlay").Props.Image = "Media\Pause.png"
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playmovie()
peremens.RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Filenameplayed
Else
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Pausemovie()
peremens.RunProj.GetObjFromUniqName("Window1.ToolPlay").Props.Image = "Media\Play.png"
End If
sobyt.Zavershit()
End Sub
Public Sub Window10ToolLeft0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolLeft0.Click
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ToolLeft0.MyObj, e, Nothing, "Click")
' Steps back 2500 position units and clamps at zero. For example, 4000 becomes 1500, and 2000
' becomes 0.
If peremens.returnBoolean(peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition, String)) > 2500) Then
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition = peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition, String)) - 2500
Else
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition = 0
End If
sobyt.Zavershit()
End Sub
Public Sub Window10ToolRight0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolRight0.Click
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ToolRight0.MyObj, e, Nothing, "Click")
' Steps forward 2500 units but never past Totalposition. For example, with a total of 10000,
' position 5000 becomes 7500, and 9000 jumps to 10000.
If peremens.returnBoolean(peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition, String)) + 2500 < peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Totalposition, String))) Then
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition = peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition, String)) + 2500
Else
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Playposition = peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Totalposition
End If
sobyt.Zavershit()
End Sub
Public Sub Window10ButtonFile0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ButtonFile0.MouseDown
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ButtonFile0.MyObj, e, Nothing, "Mouse down")
peremens.RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Showdialog()
' Wascancel "No" means a file was chosen. A cancelled dialog leaves the current file and play
' state untouched.
If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Wascancel) = UCase("No")) Then
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Filenameplayed = peremens.RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Filename
' Setting the Play image first makes the play handler take its start branch, so the new file
' starts playing even if the old one was playing.
peremens.RunProj.GetObjFromUniqName("Window1.ToolPlay").Props.Image = "Media\Play.png"
Window10ToolPlay0_Click(Window10ToolPlay0, Nothing)
End If
sobyt.Zavershit()
End Sub
Public Sub Window10ButtonFile0_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Window10ButtonFile0.Paint
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ButtonFile0.MyObj, e, Nothing, "Paint")
' Unlike the mouse-move check, this comparison is exact, without UCase.
If peremens.returnBoolean(peremens.RunProj.GetObjFromUniqName("Window1.MemoryMove").Props.Value <> "Clicked") Then
' Makes Window2 visible, then sets TopMost to Yes and back to No to raise it above other windows
' without leaving it pinned on top.
peremens.RunProj.GetObjFromUniqName("Window2.Window2").Props.Visible = "Yes"
peremens.RunProj.GetObjFromUniqName("Window2.Window2").Props.TopMost = "Yes"
peremens.RunProj.GetObjFromUniqName("Window2.Window2").Props.TopMost = "No"
End If
sobyt.Zavershit()
End Sub
Public Sub Window10ButtonSilent0_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ButtonSilent0.MouseDown
If peremens.RunProj.isINITIALIZATED = True Then
Exit Sub
End If
Dim sobyt As New PropertysSobyt(Window10ButtonSilent0.MyObj, e, Nothing, "Mouse down")
' Lowers the volume by 100 and floors it at zero. For example, 150 becomes 50, and 80 becomes 0.
If peremens.returnBoolean(peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume, String)) > 100) Then
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume = peremens.ToDouble(CType(peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume, String)) - 100
Else
peremens.RunProj.GetObjFromUniqName("Window2.Media1").Props.Volume = 0
End If
' Moves focus to ButtonFile once the volume has been changed.
peremens.RunProj.GetObjFromUniqName("Window1.ButtonFile").Props.Focus()
sobyt.Zavershit()
End Sub
End Module
