' Runs the window lifecycle events and the File menu commands of a small text editor. The shared
' flag proj.isCLOSING links the handlers: a Disposed handler on a main form sets it, and each
' FormClosing handler then lets the application exit instead of only hiding its window. The menu
' handlers keep the editor's state as "Yes"/"No" and path strings in named memory objects, which
' they look up through RunProj.GetObjFromUniqName. Create and Open first offer to save unsaved
' edits by calling the Save handler directly. Save writes to the remembered path, or hands the
' work to the Save As handler when no path is known.
Partial Module CodeAlg

    ''' <summary>
    ''' The closing flag is set before Application.Exit, so the FormClosing handlers that exit
    ''' raises for the other windows see it and let the program quit.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(sender As Object, e As EventArgs) Handles Window10Window10.Disposed
        If DaOrNet(Window10Window10.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Window10Window10_FormClosingNado(sender As Object, e As FormClosingEventArgs) Handles Window10Window10.FormClosing
        ' CancelClose has priority over everything else: the close is vetoed and the window stays
        ' visible, whatever MainForm or isCLOSING hold.
        If DaOrNet(Window10Window10.Props.CancelClose) Then
            e.Cancel = True
            Exit Sub
        End If
        ' MainForm is compared without regard to case against the result of trans on the literal.
        ' A match, or the shared closing flag, ends the program. Otherwise the close is cancelled
        ' and the window is only hidden, so it can be shown again later.
        If UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            Window10Window10.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            Window10Window10.Hide()
        End If
    End Sub

    Public Sub Window10Rich_document10_LinkClickedNado(sender As Object, e As LinkClickedEventArgs) Handles Window10Rich_document10.LinkClicked
        ' The link text goes to GoInternetLink only when InternetLink passes DaOrNet; in every
        ' other case the click does nothing.
        If DaOrNet(Window10Rich_document10.Props.InternetLink) Then
            Window10Rich_document10.Props.GoInternetLink(e.LinkText)
            Exit Sub
        End If
    End Sub

    Public Sub Window20Window20_DisposedEnd(sender As Object, e As EventArgs) Handles Window20Window20.Disposed
        If DaOrNet(Window20Window20.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Window20Window20_FormClosingNado(sender As Object, e As FormClosingEventArgs) Handles Window20Window20.FormClosing
        If DaOrNet(Window20Window20.Props.CancelClose) Then
            e.Cancel = True
            Exit Sub
        End If
        ' The second window follows the same rule: it exits if it is the main form or the program
        ' is already closing, and otherwise it hides.
        If UCase(Window20Window20.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            Window20Window20.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            Window20Window20.Hide()
        End If
    End Sub

    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(sender As Object, e As EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(sender As Object, e As FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then
            e.Cancel = True
            Exit Sub
        End If
        ' The useful-objects form follows the same hide-or-exit rule.
        If UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If
    End Sub

    Public Sub Window10MenuFileCreate0_Click(sender As Object, e As EventArgs) Handles Window10MenuFileCreate0.Click
        ' While RunProj.isINITIALIZATED is true the handler returns at once, so events raised
        ' during setup run no menu logic.
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuFileCreate0.MyObj, e, Nothing, "Click")
        ' Flags are stored as text, and UCase on both sides means a stored "yes" or "YES" also
        ' counts as unsaved changes.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value) = UCase("Yes")) Then
            RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Showmessage("Save changes?", "yes no cancel", "question", "mini-Word")
            ' Cancel abandons the new document and leaves the current text untouched. No falls
            ' through and discards the edits.
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Wascancel) = UCase("Yes")) Then
                Exit Sub
            End If
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Wasyes) = UCase("Yes")) Then
                ' The Save handler is reused here with a Nothing event argument. It writes to the
                ' current path, or goes on to Save As when there is none.
                Window10MenuFileSave0_Click(Window10MenuFileSave0, Nothing)
                'и происходит выполнение
            End If
        End If
        ' Clearing the text, the changed flag and the path together means the next Save goes
        ' through Save As.
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Text = ""
        RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value = "No"
        RunProj.GetObjFromUniqName("Window1.MemoryCurrentFile").Props.Value = ""
        Sobytie.Zavershit()
        Exit Sub
    End Sub

    Public Sub Window10MenuFileOpen0_Click(sender As Object, e As EventArgs) Handles Window10MenuFileOpen0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuFileOpen0.MyObj, e, Nothing, "Click")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value) = UCase("Yes")) Then
            RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Showmessage("Save changes?", "yes no cancel", "question", "mini-Word")
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Wascancel) = UCase("Yes")) Then
                Exit Sub
            End If
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Wasyes) = UCase("Yes")) Then
                Window10MenuFileSave0_Click(Window10MenuFileSave0, Nothing)
                'и происходит выполнение
            End If
        End If
        RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Showdialog()
        ' A Wascancel value of "No" means a file was chosen. Only then is it loaded, remembered as
        ' the current path and marked unchanged.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Wascancel) = UCase("No")) Then
            RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Openfile(RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Filename)
            RunProj.GetObjFromUniqName("Window1.MemoryCurrentFile").Props.Value = RunProj.GetObjFromUniqName("Window1.Open dialog1").Props.Filename
            RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value = "No"
        End If
        Sobytie.Zavershit()
        Exit Sub
    End Sub

    Public Sub Window10MenuFileSave0_Click(sender As Object, e As EventArgs) Handles Window10MenuFileSave0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuFileSave0.MyObj, e, Nothing, "Click")
        ' An empty path, for example right after File > Create, sends the command to Save As.
        ' Otherwise the text overwrites the remembered file and the changed flag is reset to "No".
        If returnBoolean(RunProj.GetObjFromUniqName("Window1.MemoryCurrentFile").Props.Value <> "") Then
            RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Savefile(RunProj.GetObjFromUniqName("Window1.MemoryCurrentFile").Props.Value)
            RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value = "No"
        Else
            Window10MenuFileSaveAs0_Click(Window10MenuFileSaveAs0, Nothing)
        End If
        Sobytie.Zavershit()
        Exit Sub
    End Sub

End Module
