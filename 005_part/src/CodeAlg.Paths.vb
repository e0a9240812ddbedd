' Builds Window1.MemoryFile, a ";"-separated list of paths, from the comma-separated row numbers
' held in Window1.MemoryRowNumber whenever Window10MemoryToCreatePath0 changes value. Each path
' takes Text1 as its folder, then the row's column 0 and, for non-folder rows, its column 1. All
' working state lives in project objects fetched by unique name rather than in locals. For
' example, rows "2,5" with Text1 "C:\Dir" give "C:\Dir\a.txt;C:\Dir\b" when row 5 is marked "<
' Folder >".
Partial Module CodeAlg

    Sub Window10MemoryToCreatePath0_Changingvalue(ByVal sender As Object, ByVal e As String) Handles Window10MemoryToCreatePath0.ChangingValue
        ' Ignores changes raised while the project is still initializing.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The event object opened here is finished by Zavershit at the end of the handler.
        Dim MySobyt = New PropertysSobyt(Window10MemoryToCreatePath0.MyObj, e, Nothing, "Changing value")
        RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = ""
        ' The row list is copied out first because MemoryRowNumber is overwritten with each single
        ' row number inside the loop.
        RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value

        ' If the count is below 1, the loop never runs and MemoryFile stays empty.
        RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ",")

        RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 1
        While returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))
            ' Lets pending UI messages run between rows, so other handlers may run before the loop
            ' continues.
            Application.DoEvents()

            ' Takes the Counter-th comma-separated entry from the list, starting at 1.
            RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value, ",", RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)

            ' With no folder text, only the column 0 value is appended and column 1 is never
            ' added.
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text) = UCase("")) Then
                RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & RunProj.GetObjFromUniqName("Window1.Table1").Props.Itemvalue(RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value, 0)
            Else
                ' Checks whether Text1's final character is already a backslash, so that only one
                ' separator is inserted.
                If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Chars(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text, RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Charslength(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text))) = UCase("\")) Then
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & RunProj.GetObjFromUniqName("Window1.Text1").Props.Text & RunProj.GetObjFromUniqName("Window1.Table1").Props.Itemvalue(RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value, 0)
                Else
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & RunProj.GetObjFromUniqName("Window1.Text1").Props.Text & "\" & RunProj.GetObjFromUniqName("Window1.Table1").Props.Itemvalue(RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value, 0)
                End If
                ' Rows whose column 1 is "< Folder >" get no column 1 suffix.
                If returnBoolean(RunProj.GetObjFromUniqName("Window1.Table1").Props.Itemvalue(RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value, 1) <> "< Folder >") Then
                    RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & RunProj.GetObjFromUniqName("Window1.Table1").Props.Itemvalue(RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value, 1)
                End If
            End If
            RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) + 1
            ' ";" is added only before a following entry, so the list has no trailing separator.
            If returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value)) Then
                RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value & ";"
            Else
                Exit While
            End If
        End While

        MySobyt.Zavershit()

    End Sub

End Module
