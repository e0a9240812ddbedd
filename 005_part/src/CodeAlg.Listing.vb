Partial Module CodeAlg
    Public Sub Window10ButtonGo0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ButtonGo0.Click
        ' While the project is still initializing the click is ignored, and no event object is
        ' created.
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sob As New PropertysSobyt(Window10ButtonGo0.MyObj, e, Nothing, "Click")

        ' Runs the Stop handler before the table is cleared. A second click that arrives through
        ' DoEvents while a loop is still running passes through here, so the earlier loop can be
        ' ended at its increment.
        Window10ToolStop0_Click(Window10ToolStop0, Nothing)

        ' Rows is only ever appended to below, so it must start empty. Each row is added with a
        ' leading ", ", so the text begins with ", ".
        RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows = ""

        ' Comparing UCase of the text with UCase("") is simply a test for empty text. Empty text
        ' lists drives; anything else is treated as a path to list.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text) = UCase("")) Then
            RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getdrives
            ' Splitcount gives the loop's upper bound. For a list "A;B" the count is 2, and the
            ' counter runs 1 and 2, passed to Split as the item index.
            RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";")
            RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 1
            While returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))
                RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";", RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)
                RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Trimall(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
                RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows = RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows & ", """ & RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & """ | ""< Drive >"" | ""0"""
                ' Percent done is counter divided by count. For item 3 of 4 it is Round(100 *
                ' 0.75), giving "75%".
                RunProj.GetObjFromUniqName("Window1.LabelLoad").Props.Text = Props.Round(100 * (ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) / ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))) & "%"
                ' DoEvents lets LabelLoad repaint during the loop. It also lets other handlers run
                ' mid-loop, including Stop and another click on this button.
                ' After the item's row, so that a Stop ends the loop at the increment below.
                Application.DoEvents()
                RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) + 1
            End While
        Else
            RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getpaths(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text)
            ' With no folders the folder pass is skipped and Splitcount is never called, but the
            ' file pass below still runs.
            If returnBoolean(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value <> "") Then
                RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";")
                RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 1
                While returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";", RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Trimall(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
                    ' The folder row shows the folder's whole name, which the paths are built from.
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfilename(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
                    ' Folder rows use the same three columns as drive rows, with "0" in the size
                    ' column.
                    RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows = RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows & ", """ & RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & """ | ""< Folder >"" | ""0"""
                    RunProj.GetObjFromUniqName("Window1.LabelLoad").Props.Text = Props.Round(100 * (ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) / ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))) & "%"
                    ' After the item's row, so that a Stop ends the loop at the increment below.
                    Application.DoEvents()
                    RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) + 1

                End While
                ' UCase turns this into a string test of the counter against 99999. When it
                ' matches, the handler returns before the file pass and before sob.Zavershit.
                ' After a normal finish the counter holds count + 1.
                If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) = UCase(99999)) Then Exit Sub
            End If


            ' Files are read from the same Text1 path whether or not any folders were found.
            RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfiles(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text)
            If returnBoolean(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value <> "") Then
                RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";")
                RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 1
                While returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ";", RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Trimall(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
                    ' The extension and size are read while MemoryFile still holds the full item.
                    ' Only then is it replaced by the bare name.
                    RunProj.GetObjFromUniqName("Window1.MemoryExtention").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getextension(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
                    ' The size in bytes is divided by 1024. For example, 2048 bytes gives 2.
                    RunProj.GetObjFromUniqName("Window1.MemorySize").Props.Value = ToDouble(RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfilesize(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)) / 1024
                    ' From here MemorySize holds text, the rounded number followed by the " Кб"
                    ' suffix, for example "2 Кб".
                    RunProj.GetObjFromUniqName("Window1.MemorySize").Props.Value = Props.Round(RunProj.GetObjFromUniqName("Window1.MemorySize").Props.Value) & " Кб"
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfilenamewithoutextension(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)
                    ' A file row holds the name without extension, then the extension, then the
                    ' size text, each quoted and separated by " | ".
                    RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows = RunProj.GetObjFromUniqName("Window1.Table1").Props.Rows & ", """ & RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & """ | """ & RunProj.GetObjFromUniqName("Window1.MemoryExtention").Props.Value & """ | """ & RunProj.GetObjFromUniqName("Window1.MemorySize").Props.Value & """"
                    RunProj.GetObjFromUniqName("Window1.LabelLoad").Props.Text = Props.Round(100 * (ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) / ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))) & "%"
                    ' After the item's row, so that a Stop ends the loop at the increment below.
                    Application.DoEvents()
                    RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) + 1
                End While
            End If

        End If


        ' Ends the click's event object. It is reached on every path that created it except the
        ' early return on the 99999 check.
        sob.Zavershit()
    End Sub
End Module
