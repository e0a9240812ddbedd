Partial Module CodeAlg

    ''' <summary>
    ''' Disposing this form ends the program only when DaOrNet reads its MainForm setting as yes.
    ''' isCLOSING is set before Application.Exit because Exit raises FormClosing on the forms still
    ''' open, and the closing handler below then hides this form and exits instead of cancelling.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10Window10.Disposed

        If DaOrNet(Window10Window10.Props.MainForm) = True Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Window10Window10_FormClosingNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing

        ' ForbidClose is tested first, so it cancels the close in every case, even while isCLOSING
        ' is set during exit.
        If DaOrNet(Window10Window10.Props.ForbidClose) = True Then
            e.Cancel = True

        ElseIf UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            ' This branch is taken for a main form, or for any form once isCLOSING is set. Here
            ' MainForm is compared, upper-cased, with the word that trans returns, while the
            ' Disposed handler reads the same setting through DaOrNet.
            Window10Window10.Hide()
            Application.Exit()
        Else
            ' Any other form only cancels the close and hides, so the form object survives and can
            ' be shown again.
            e.Cancel = True
            Window10Window10.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Each text box's key presses go through TextBoxAllow. When it returns True, e.Handled drops
    ''' the typed character.
    ''' </summary>
    Public Sub Window10TextWishes0_KeyPressNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window10TextWishes0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Public Sub Window10TextCopies0_KeyPressNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window10TextCopies0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Public Sub Window10TextWish0_KeyPressNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Window10TextWish0.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed

        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) = True Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing

        If DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose) = True Then
            e.Cancel = True

        ElseIf UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If

    End Sub

    Public Sub Window10ButtonPringSettings0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonPringSettings0.Click
        ' Every handler returns at once while RunProj.isINITIALIZATED is set. Once the
        ' PropertysSobyt instance exists, each path must reach Zavershit, which an early exit
        ' would skip.
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ButtonPringSettings0.MyObj, e, Nothing, "Click")
        ' The printer, copies and pages chosen here serve the next previews and prints.
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.ShowSettingsDialog()

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10ButtonPreview0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonPreview0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ButtonPreview0.MyObj, e, Nothing, "Click")
        ' The dialog's PrintObject, "Window1.PanelPostcard[0]", is the postcard with all it holds.
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.ShowPrevDialog()

        _MyObjectEventInstance.Zavershit()
    End Sub

    Public Sub Window10ButtonPrint0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonPrint0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim _MyObjectEventInstance As New PropertysSobyt(Window10ButtonPrint0.MyObj, e, Nothing, "Click")
        ' Copies is written from the TextCopies text at each print, after any choice made in the
        ' settings dialog, so the typed value is the last one set. The text is passed as typed,
        ' with no check here that it is a number.
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Copies = RunProj.GetObjFromUniqName("Window1.TextCopies").Props.Text
        RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Print()

        _MyObjectEventInstance.Zavershit()
    End Sub
End Module
