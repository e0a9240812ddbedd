' Drives formatting of a rich-text document in Window1 by reading and writing string properties of
' objects looked up by unique name through RunProj.GetObjFromUniqName. Style toggles flip
' "Yes"/"No" flags on the selection, the indent buttons step SelectionIndent by 5, and the
' alignment buttons write fixed strings. Font size is set in two stages: a ToolSizes item copies
' its Text into the ToolSize box, then calls the ToolSize click handler, which passes that text
' on. Opening the size drop-down shows the ToolSizes items and a mouse-up on the box hides them.
' Text edits raise the MemoryFileChanged flag.
Partial Module CodeAlg
#Region "Window10ToolItalic0.Click"
    ''' <summary>
    ''' Like every handler in this module, this one returns before touching any object while
    ''' RunProj.isINITIALIZATED is true. The Sobytie object is created before the work and
    ''' Sobytie.Zavershit is called after it, so new steps belong between the two.
    ''' </summary>
    Public Sub Window10ToolItalic0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolItalic0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The document is looked up by its unique name on every read and write rather than held in
        ' a field, so the string must match the registered name exactly, space included.
        Dim Sobytie As New PropertysSobyt(Window10ToolItalic0.MyObj, e)
        '======================================================================
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
        Selectionfontitalic) = UCase("No")) Then
            ' Reached when the current flag reads "No"; both sides of the test pass through UCase,
            ' so "no" or "NO" count the same, and italic is switched on.
            RunProj.GetObjFromUniqName("Window1.Rich document1"). _
                    Props.Selectionfontitalic = "Yes"
        Else
            ' Any value other than "No" in some letter case, not only "Yes", lands here and
            ' switches italic off, so a second click always undoes a first.
            RunProj.GetObjFromUniqName("Window1.Rich document1"). _
                    Props.Selectionfontitalic = "No"
        End If
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolUnderline0.Click"
    ''' <summary>
    ''' Same toggle as the italic handler, applied to the Selectionfontunderline property of the
    ''' same document.
    ''' </summary>
    Public Sub Window10ToolUnderline0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolUnderline0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10ToolUnderline0.MyObj, e)
        '======================================================================
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
        Selectionfontunderline) = UCase("No")) Then
            ' Underline was "No", so it becomes "Yes"; the comparison ignores letter case as in
            ' the italic handler.
            RunProj.GetObjFromUniqName("Window1.Rich document1"). _
                    Props.Selectionfontunderline = "Yes"
        Else
            ' Every other stored value switches underline off.
            RunProj.GetObjFromUniqName("Window1.Rich document1"). _
                    Props.Selectionfontunderline = "No"
        End If
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSize0.Click"
    ''' <summary>
    ''' Called both by a click on the size box and by each ToolSizes item after it fills the box, so
    ''' the box's Text is the one source of the applied size.
    ''' </summary>
    Public Sub Window10ToolSize0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSize0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' When reached from a ToolSizes handler, e is Nothing and this object is built nested
        ' inside that handler's own one.
        Dim Sobytie As New PropertysSobyt(Window10ToolSize0.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.Rich document1"). _
                Props.Selectionfontsize = _
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSize0.MouseUp"
    ''' <summary>
    ''' Pairs with the DropDownOpening handler below: opening shows the size items and a mouse-up on
    ''' the box hides them again.
    ''' </summary>
    Public Sub Window10ToolSize0_Mouseup(sender As Object, e As _
    System.Windows.Forms.MouseEventArgs) Handles Window10ToolSize0.MouseUp
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The third argument is left out and the fourth labels the event as "Mouse up", unlike the
        ' click handlers, which pass only the object and e.
        Dim Sobytie As New PropertysSobyt(Window10ToolSize0.MyObj, e, , "Mouse up")
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSizes[All]").Props. _
        Visible = "No"
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSize0.Dropdownopening"
    ''' <summary>
    ''' Sets the same "Window1.ToolSizes[All]" target to "Yes" that the MouseUp handler sets to
    ''' "No".
    ''' </summary>
    Public Sub Window10ToolSize0_Dropdownopening(sender As Object, e As _
    EventArgs) Handles Window10ToolSize0.DropDownOpening
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Labelled "Drop down opening" through the fourth argument, with the third left out as in
        ' the MouseUp handler.
        Dim Sobytie As New PropertysSobyt(Window10ToolSize0.MyObj, e, , "Drop down opening")
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSizes[All]").Props. _
        Visible = "Yes"
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes1.Click"
    ''' <summary>
    ''' The nine ToolSizes handlers are identical apart from their field. Sobytie.MyObj.obj is the
    ''' clicked item, so its own Text supplies the size, and adding a size item needs one more
    ''' handler of this shape.
    ''' </summary>
    Public Sub Window10ToolSizes1_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes1.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The field named here must be the item this handler is wired to, because
        ' Sobytie.MyObj.obj is where the size text is read from.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes1.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Must come after the Text assignment above, since Window10ToolSize0_Click reads
        ' ToolSize.Text; for example an item whose Text is "14" puts "14" in the box, and the call
        ' then writes "14" to Selectionfontsize.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes2.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the second size item.
    ''' </summary>
    Public Sub Window10ToolSizes2_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes2.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Built from this handler's own item, so the Text read below is the second item's.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes2.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' The box is filled first, then the shared size handler applies it to the selection.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes3.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the third size item.
    ''' </summary>
    Public Sub Window10ToolSizes3_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes3.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the third item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes3.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes4.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the fourth size item.
    ''' </summary>
    Public Sub Window10ToolSizes4_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes4.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the fourth item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes4.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes5.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the fifth size item.
    ''' </summary>
    Public Sub Window10ToolSizes5_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes5.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the fifth item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes5.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes6.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the sixth size item.
    ''' </summary>
    Public Sub Window10ToolSizes6_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes6.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the sixth item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes6.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes7.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the seventh size item.
    ''' </summary>
    Public Sub Window10ToolSizes7_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes7.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the seventh item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes7.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes8.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the eighth size item.
    ''' </summary>
    Public Sub Window10ToolSizes8_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes8.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the eighth item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes8.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolSizes9.Click"
    ''' <summary>
    ''' Same shape as Window10ToolSizes1_Click, wired to the ninth and last size item.
    ''' </summary>
    Public Sub Window10ToolSizes9_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolSizes9.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Supplies the ninth item as Sobytie.MyObj.obj for the Text read below.
        Dim Sobytie As New PropertysSobyt(Window10ToolSizes9.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.ToolSize").Props.Text = _
        Sobytie.MyObj.obj.Props.Text
        ' Runs the shared size handler only after the box holds this item's text.
        Window10ToolSize0_Click(Window10ToolSize0, Nothing)
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolRight0.Click"
    ''' <summary>
    ''' Moves the selection's indent by +5 from its current value; the Left handler below is its
    ''' exact inverse.
    ''' </summary>
    Public Sub Window10ToolRight0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolRight0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Sobytie As New PropertysSobyt(Window10ToolRight0.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
        SelectionIndent = ToDouble(RunProj.GetObjFromUniqName("Window1.Rich document1").Props.SelectionIndent) + 5
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolLeft0.Click"
    ''' <summary>
    ''' Mirror of the Right handler, stepping the indent by -5.
    ''' </summary>
    Public Sub Window10ToolLeft0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolLeft0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Writes whatever the subtraction gives: from 15 a click writes 10, and from 0 it writes
        ' -5, since this handler sets no lower bound.
        Dim Sobytie As New PropertysSobyt(Window10ToolLeft0.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
        SelectionIndent = ToDouble(RunProj.GetObjFromUniqName("Window1.Rich document1").Props.SelectionIndent) - 5
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolTextLeft0.Click"
    ''' <summary>
    ''' Left, center and right alignment each write one fixed string, and these three strings are
    ''' the only alignment values used in this module.
    ''' </summary>
    Public Sub Window10ToolTextLeft0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolTextLeft0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The string "on left" is written as it stands, so it must match exactly the value the
        ' Selectionalignment property expects.
        Dim Sobytie As New PropertysSobyt(Window10ToolTextLeft0.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
                          Selectionalignment = "on left"
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolTextCenter0.Click"
    ''' <summary>
    ''' Writes "center" to the same property as the left and right alignment handlers.
    ''' </summary>
    Public Sub Window10ToolTextCenter0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolTextCenter0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Built before the alignment change, as in every handler here.
        Dim Sobytie As New PropertysSobyt(Window10ToolTextCenter0.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
                          Selectionalignment = "center"
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10ToolTextRight0.Click"
    ''' <summary>
    ''' Writes "on right", the third of the fixed alignment strings.
    ''' </summary>
    Public Sub Window10ToolTextRight0_Click(sender As Object, e As EventArgs) _
    Handles Window10ToolTextRight0.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Built before the alignment change, as in every handler here.
        Dim Sobytie As New PropertysSobyt(Window10ToolTextRight0.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.Rich document1").Props. _
                          Selectionalignment = "on right"
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window10Rich document10.Textchanged"
    ''' <summary>
    ''' Fires on each TextChanged, so a single typed character is enough to raise the flag.
    ''' </summary>
    Public Sub Window10Rich_document10_Textchanged(sender As Object, e As _
    EventArgs) Handles Window10Rich_document10.TextChanged
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Every text change marks the document as changed. New, Open and Save set
        ' MemoryFileChanged back to "No".
        Dim Sobytie As New PropertysSobyt(Window10Rich_document10.MyObj, e, , "Text changed")
        '======================================================================
        RunProj.GetObjFromUniqName("Window1.MemoryFileChanged").Props.Value = "Yes"
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
#Region "Window20Button10.Click"
    ''' <summary>
    ''' Hides the whole Window2 object, found by name, rather than the button that was clicked.
    ''' </summary>
    Public Sub Window20Button10_Click(sender As Object, e As EventArgs) _
    Handles Window20Button10.Click
        '======================================================================
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The button's own object is passed here, while the Hide call below acts on Window2.
        Dim Sobytie As New PropertysSobyt(Window20Button10.MyObj, e)
        '======================================================================
        RunProj.GetObjFromUniqName("Window2.Window2").Props.Hide()
        '======================================================================
        Sobytie.Zavershit()
    End Sub
#End Region
End Module
