' Event handlers for the editor's Font, Select All and About menu items and for its toolbar
' buttons; they read and write named objects of the running project through GetObjFromUniqName.
' Every handler returns at once while RunProj.isINITIALIZATED is true. Otherwise it brackets its
' work between creating a PropertysSobyt for the source control and calling Zavershit on it. The
' Create, Open, Save, Undo and Redo toolbar buttons and the colour dropdown items reuse the
' matching menu handlers by calling them directly with Nothing as the event argument. Flag-like
' properties pass between objects as "Yes"/"No" strings and are compared upper-cased.
Partial Module CodeAlg

Sub Window10MenuEditFont0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10MenuEditFont0.Click
' The guard comes before the PropertysSobyt is created, so the early exit leaves no event record
' that would need Zavershit.
If peremens.RunProj.isINITIALIZATED Then Exit Sub
' The record carries the control's MyObj, the raw event args and the event name text, and stays
' open until Zavershit at the end of the handler.
Dim Sobytie As New PropertysSobyt(Window10MenuEditFont0.MyObj, e, Nothing, "Click")

' Each font attribute of the current selection is copied into the font dialog first, so the dialog
' opens showing the selection's present style.
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontfamily = peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontfamily
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontbold = peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontbold
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontitalic = peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontitalic
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontunderline = peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontunderline
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontstrikeout = peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontstrikeout
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontsize = peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontsize
peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Showdialog()
' The dialog's values are written back only when Wascancel reads "No", compared upper-cased so
' "no" also matches. Any other value, such as a cancel, leaves the selection untouched.
If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Wascancel) = UCase("No")) Then
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontfamily = peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontfamily
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontbold = peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontbold
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontitalic = peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontitalic
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontunderline = peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontunderline
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontstrikeout = peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontstrikeout
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontsize = peremens.RunProj.GetObjFromUniqName("Window1.Font dialog1").Props.Fontsize
End If
Sobytie.Zavershit()
End Sub

Sub Window10MenuEditSelectAll0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10MenuEditSelectAll0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10MenuEditSelectAll0.MyObj, e, Nothing, "Click")

' Selects the whole content of the rich document.
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.SelectAll()
Sobytie.Zavershit()
End Sub

Sub Window10MenuHelpAbout0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10MenuHelpAbout0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10MenuHelpAbout0.MyObj, e, Nothing, "Click")

' Opens the Window2 window through its Show property method.
peremens.RunProj.GetObjFromUniqName("Window2.Window2").Props.Show()
Sobytie.Zavershit()
End Sub

Sub Window10ToolCreate0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolCreate0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolCreate0.MyObj, e, Nothing, "Click")

' Runs the File Create menu handler directly, with the menu item as sender and Nothing as e, so
' both controls share one code path; that handler must cope with e being Nothing.
Window10MenuFileCreate0_Click(Window10MenuFileCreate0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolOpen0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolOpen0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolOpen0.MyObj, e, Nothing, "Click")

' Reuses the File Open menu handler in the same way, with e passed as Nothing.
Window10MenuFileOpen0_Click(Window10MenuFileOpen0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolSave0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolSave0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolSave0.MyObj, e, Nothing, "Click")

' Reuses the File Save menu handler, with e passed as Nothing.
Window10MenuFileSave0_Click(Window10MenuFileSave0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolUndo0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolUndo0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolUndo0.MyObj, e, Nothing, "Click")

' Reuses the Edit Undo menu handler, with e passed as Nothing.
Window10MenuEditUndo0_Click(Window10MenuEditUndo0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolRedo0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolRedo0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolRedo0.MyObj, e, Nothing, "Click")

' Reuses the Edit Redo menu handler, with e passed as Nothing.
Window10MenuEditRedo0_Click(Window10MenuEditRedo0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorText0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolColorText0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorText0.MyObj, e, Nothing, "Click")

' A click on the button itself applies whatever colour its Backcolor holds to the selected text,
' without opening any dialog.
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectioncolor = peremens.RunProj.GetObjFromUniqName("Window1.ToolColorText").Props.Backcolor
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorText0_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ToolColorText0.MouseUp
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorText0.MyObj, e, Nothing, "Mouse up")

' This handler and the Dropdownopening handler below toggle ToolColorText2: it is set to "Yes"
' when the dropdown opens and back to "No" on a mouse-up over the button.
peremens.RunProj.GetObjFromUniqName("Window1.ToolColorText2").Props.Visible = "No"
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorText0_Dropdownopening(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolColorText0.DropDownOpening
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorText0.MyObj, e, Nothing, "Drop down opening")

peremens.RunProj.GetObjFromUniqName("Window1.ToolColorText2").Props.Visible = "Yes"
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorText20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolColorText20.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorText20.MyObj, e, Nothing, "Click")

' The dropdown item hands off to the Edit Color text menu handler, with e passed as Nothing.
Window10MenuEditColorText0_Click(Window10MenuEditColorText0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorSelection0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolColorSelection0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorSelection0.MyObj, e, Nothing, "Click")

' Same pattern as the text colour button: the button's Backcolor becomes the background colour of
' the selection.
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionbackcolor = peremens.RunProj.GetObjFromUniqName("Window1.ToolColorSelection").Props.Backcolor
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorSelection0_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Window10ToolColorSelection0.MouseUp
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorSelection0.MyObj, e, Nothing, "Mouse up")

' Hides ToolColorSelection2 on mouse-up; the Dropdownopening handler below sets it back to "Yes".
peremens.RunProj.GetObjFromUniqName("Window1.ToolColorSelection2").Props.Visible = "No"
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorSelection0_Dropdownopening(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolColorSelection0.DropDownOpening
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorSelection0.MyObj, e, Nothing, "Drop down opening")

peremens.RunProj.GetObjFromUniqName("Window1.ToolColorSelection2").Props.Visible = "Yes"
Sobytie.Zavershit()
End Sub

Sub Window10ToolColorSelection20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolColorSelection20.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolColorSelection20.MyObj, e, Nothing, "Click")

' Hands off to the Edit Color selection menu handler, with e passed as Nothing.
Window10MenuEditColorSelection0_Click(Window10MenuEditColorSelection0,Nothing)
Sobytie.Zavershit()
End Sub

Sub Window10ToolBold0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ToolBold0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim Sobytie As New PropertysSobyt(Window10ToolBold0.MyObj, e, Nothing, "Click")

' Toggles bold on the selection. Only a value that reads "No" after upper-casing turns bold on.
' Any other string, including "Yes", sets it to "No". For example, "no" becomes "Yes", while "YES"
' or an unexpected value becomes "No".
If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontbold) = UCase("No")) Then
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontbold = "Yes"
Else
peremens.RunProj.GetObjFromUniqName("Window1.Rich document1").Props.Selectionfontbold = "No"
End If
Sobytie.Zavershit()
End Sub

End Module
