' Handles the toolbar of a file-browsing window. Up and Refresh reload the listing through
' Window10ButtonGo0_Click, Copy and Cut record the selected files, Paste copies them into the
' folder held in Window1.Text1, and Stop ends a running paste. State passes between handlers
' through named objects fetched with RunProj.GetObjFromUniqName. The main ones are MemoryCopy for
' the ';'-separated file list, MemoryCut for the move flag and MemoryCounter for the paste loop.
' Each handler acts only while RunProj.isINITIALIZATED is false and wraps its work between
' creating a PropertysSobyt and calling its Zavershit.
Partial Module CodeAlg
    Public WithEvents Window10MemoryToCreatePath0 As New runM
    Public WithEvents Window10ToolUp0 As New runMMs
    Public WithEvents Window10ToolRefresh0 As New runMMs
    Public WithEvents Window10ToolStop0 As New runMMs
    Public WithEvents Window10ToolCopy0 As New runMMs
    Public WithEvents Window10ToolCut0 As New runMMs
    Public WithEvents Window10ToolPaste0 As New runMMs

	Public Sub Window10ToolUp0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolUp0.Click
        If Not RunProj.isINITIALIZATED Then
        Dim sobytie As New PropertysSobyt(Window10ToolUp0.MyObj, e, Nothing, "Click")
        ' Replaces the path in Text1 with the result of Getparent on that same path, then reloads
        ' the listing for the new folder.
        RunProj.GetObjFromUniqName("Window1.Text1").Props.Text = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getparent(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text)
        Window10ButtonGo0_Click(Window10ButtonGo0, Nothing)
        sobytie.Zavershit()
        End If
End Sub
Public Sub Window10ToolRefresh0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolRefresh0.Click
        If Not RunProj.isINITIALIZATED Then
        Dim sobytie As New PropertysSobyt(Window10ToolRefresh0.MyObj, e, Nothing, "Click")
        Window10ButtonGo0_Click(Window10ButtonGo0, Nothing)
        sobytie.Zavershit()
        End If
End Sub
Public Sub Window10ToolStop0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolStop0.Click
        If Not RunProj.isINITIALIZATED Then
        Dim sobytie As New PropertysSobyt(Window10ToolStop0.MyObj, e, Nothing, "Click")
        ' Paste reads MemoryCounter at each loop test; 99998 becomes 99999 after the loop's
        ' increment, which exceeds any file count below 99999 and so ends the loop. Outside a
        ' paste this has no lasting effect, since Paste resets the counter to 1.
        RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 99998
        sobytie.Zavershit()
        End If
End Sub
Public Sub Window10ToolCopy0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolCopy0.Click
        If Not RunProj.isINITIALIZATED Then
        Dim sobytie As New PropertysSobyt(Window10ToolCopy0.MyObj, e, Nothing, "Click")
        ' The window stays disabled while the selection is read, and it is enabled again at the
        ' end of the handler.
        RunProj.GetObjFromUniqName("Window1.Window1").Props.Enabled = "No"
        RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value = RunProj.GetObjFromUniqName("Window1.Table1").Props.Selectedrows
        ' MemoryCopy takes MemoryFile only after this handler has run with MemoryRowNumber set to
        ' the current selection, so these steps must stay in this order.
        Window10MemoryToCreatePath0_Changingvalue(Window10MemoryToCreatePath0, Nothing)
        RunProj.GetObjFromUniqName("Window1.MemoryCopy").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value
        ' A plain copy clears any earlier cut mark so that Paste will not delete the sources.
        RunProj.GetObjFromUniqName("Window1.MemoryCut").Props.Value = "No"
        RunProj.GetObjFromUniqName("Window1.Window1").Props.Enabled = "Yes"
        sobytie.Zavershit()
        End If
End Sub
Public Sub Window10ToolCut0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolCut0.Click
        If Not RunProj.isINITIALIZATED Then
        Dim sobytie As New PropertysSobyt(Window10ToolCut0.MyObj, e, Nothing, "Click")
        Window10ToolCopy0_Click(Window10ToolCopy0, Nothing)
        ' The Copy handler sets MemoryCut to "No", so "Yes" must be written after it returns.
        RunProj.GetObjFromUniqName("Window1.MemoryCut").Props.Value = "Yes"
        sobytie.Zavershit()
        End If
End Sub
Public Sub Window10ToolPaste0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolPaste0.Click
        If Not RunProj.isINITIALIZATED Then
        Dim sobytie As New PropertysSobyt(Window10ToolPaste0.MyObj, e, Nothing, "Click")
        RunProj.GetObjFromUniqName("Window1.Window1").Props.Enabled = "No"
        ' Works on a snapshot of MemoryCopy; MemoryCounter indexes its ';'-separated entries from
        ' 1 up to MemoryQuantityFiles.
        RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryCopy").Props.Value
        RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";")
        RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 1
        Do While returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))
            RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";", RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)
            RunProj.GetObjFromUniqName("Window1.MemoryNewName").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfilename(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
            ' The destination is Text1, a backslash, then the file name; for example "D:\Out" and
            ' "x.txt" give "D:\Out\x.txt".
            RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Copy(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value, RunProj.GetObjFromUniqName("Window1.Text1").Props.Text & "\" & RunProj.GetObjFromUniqName("Window1.MemoryNewName").Props.Value)
            ' The source is deleted only in cut mode, and only after its copy call, which turns
            ' the paste into a move; the test ignores case.
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCut").Props.Value) = UCase("Yes")) Then
                RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Delete(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
            End If
            ' Lets clicks, such as Stop, run between files; Stop only changes the counter the loop
            ' condition reads. After the file, so that a Stop ends the loop at the increment below.
            Application.DoEvents()
            RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) + 1
        Loop
        ' Clearing the flag means a second Paste of the same MemoryCopy list copies only and
        ' deletes nothing; the listing is then reloaded to show the new files.
        RunProj.GetObjFromUniqName("Window1.MemoryCut").Props.Value = "No"
        RunProj.GetObjFromUniqName("Window1.Window1").Props.Enabled = "Yes"
        Window10ButtonGo0_Click(Window10ButtonGo0, Nothing)
        sobytie.Zavershit()
        End If
End Sub
End Module
