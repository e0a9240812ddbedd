' Runs the editor window's File and Edit menu commands by acting on named objects that it looks up
' with RunProj.GetObjFromUniqName. These are the rich document, the save, print and color dialogs,
' the MemoryCurrentFile and MemoryFileChanged values, and two toolbar color swatches. Each handler
' returns at once while RunProj.isINITIALIZATED is true; otherwise it creates a PropertysSobyt
' record before doing its work. The dialog handlers share one order: prepare the dialog, show it,
' then act only if Wascancel equals "No". The module keeps no state of its own; all state lives in
' the looked-up objects, and each call looks the object up again by name.
Partial Module CodeAlg
    Public Sub Window10MenuFileSaveAs0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuFileSaveAs0.Click
        ' When RunProj.isINITIALIZATED is true, the handler leaves before any event record exists,
        ' so no dialog opens and the document is not touched.
        If (RunProj.isINITIALIZATED) Then Exit Sub
        ' The action runs between creating Sobytie and calling Sobytie.Zavershit, which every
        ' handler here repeats.
        Dim Sobytie As New PropertysSobyt(Window10MenuFileSaveAs0.MyObj, e, Nothing, "Click")
        ' Wascancel and Filename are read only after Showdialog returns, so the test below sees
        ' the outcome of this run of the dialog.
        RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Showdialog()
        ' The statements after the colons belong to the single-line If, so they run only when
        ' Wascancel is "No" in any letter case. The file is saved before its name is stored in
        ' MemoryCurrentFile; the saved document counts as unchanged. A cancelled dialog leaves the
        ' file, MemoryCurrentFile and MemoryFileChanged untouched.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Wascancel) = UCase("No")) Then RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Savefile(RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Filename) : RunProj.GetObjFromUniqName("Window1.MemoryCurrentFile").Props.Value = RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Filename : RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value = "No"
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuFilePrint0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuFilePrint0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuFilePrint0.MyObj, e, Nothing, "Click")
        ' The target is given by the document's short name, without the "Window1." prefix used in
        ' the lookups. It is assigned before ShowPrinDialog so the dialog opens with the rich
        ' document as its target.
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Printdocument = "Rich document1"
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.ShowPrinDialog()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuFilePreview0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuFilePreview0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuFilePreview0.MyObj, e, Nothing, "Click")
        ' Preview reuses the same print dialog object and target as Print and differs only in
        ' calling ShowPrevDialog.
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Printdocument = "Rich document1"
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.ShowPrevDialog()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuFileExit0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuFileExit0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuFileExit0.MyObj, e, Nothing, "Click")
        End
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditUndo0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditUndo0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditUndo0.MyObj, e, Nothing, "Click")
        ' Undo and Redo go straight to the rich document. This module keeps no edit history of its
        ' own.
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Undo()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditRedo0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditRedo0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditRedo0.MyObj, e, Nothing, "Click")
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Redo()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditCopy0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditCopy0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditCopy0.MyObj, e, Nothing, "Click")
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Copy()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditCut0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditCut0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditCut0.MyObj, e, Nothing, "Click")
        ' Copy, Cut and Paste are also passed straight to the rich document's own methods, with no
        ' checks or state in this module.
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Cut()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditPaste0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditPaste0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditPaste0.MyObj, e, Nothing, "Click")
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Paste()
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditDelete0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditDelete0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditDelete0.MyObj, e, Nothing, "Click")
        ' Assigning an empty string replaces the selection with nothing, which removes the
        ' selected text in place. If nothing is selected, the text stays the same.
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectedtext = ""
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditColorText0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditColorText0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditColorText0.MyObj, e, Nothing, "Click")
        ' The dialog is first set to the selection's current text color. Text color and background
        ' color share one dialog object, so without this step the dialog would open on whatever
        ' color was picked last, possibly for the other command.
        RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Dialogcolor = (RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectioncolor)
        RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Showdialog()
        ' On "No" the chosen color goes to both the selected text and the ToolColorText swatch.
        ' For example, picking red makes the selection and the swatch red. On cancel neither one
        ' changes.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Wascancel) = UCase("No")) Then RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectioncolor = (RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Dialogcolor) : RunProj.GetObjFromUniqName("Window1.ToolColorText").Props.Backcolor = (RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Dialogcolor)
        Sobytie.Zavershit()
    End Sub
    Public Sub Window10MenuEditColorSelection0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Window10MenuEditColorSelection0.Click
        If (RunProj.isINITIALIZATED) Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10MenuEditColorSelection0.MyObj, e, Nothing, "Click")
        ' This re-seeds the shared dialog from the selection's background color, for the same
        ' reason as in the text-color handler.
        RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Dialogcolor = (RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionbackcolor)
        RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Showdialog()
        ' On "No" the chosen color becomes the selection's background and the ToolColorSelection
        ' swatch's Backcolor. On cancel neither one changes.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Wascancel) = UCase("No")) Then RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionbackcolor = (RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Dialogcolor) : RunProj.GetObjFromUniqName("Window1.ToolColorSelection").Props.Backcolor = (RunProj.GetObjFromUniqName("Window1.Color dialog1").Props.Dialogcolor)
        Sobytie.Zavershit()
    End Sub
End Module
