' Five buttons share one click behavior: each appends its own text to Window1.Label1. Each handler
' does nothing while RunProj.isINITIALIZATED is set. Otherwise it wraps the click in a
' PropertysSobyt and checks the Window1.MemoryCleaning value against a fixed phrase. On a match it
' empties both the label and that value before appending. It calls Zavershit last. Because the
' clear also empties MemoryCleaning, clicks after it append rather than clear again, until that
' value is set to the phrase once more.
Partial Module CodeAlg

    ''' <summary>
    ''' WithEvents is required for the Handles clauses below to attach each handler to its button's
    ''' Click event.
    ''' </summary>
    Public WithEvents Window10Buttons6 As New runB
    Public WithEvents Window10Buttons7 As New runB
    Public WithEvents Window10Buttons8 As New runB
    Public WithEvents Window10Buttons9 As New runB
    Public WithEvents Window10Buttons10 As New runB

    Public Sub Window10Buttons6_Click(sender As Object, e As EventArgs) Handles Window10Buttons6.Click

        ' While initialization is flagged, the click is ignored: no PropertysSobyt is built and
        ' Zavershit is not called.
        If RunProj.isINITIALIZATED Then

        Else
            ' The appended text is read through mycoll.MyObj.obj, the object passed in here, not
            ' through the field directly.
            Dim mycoll As New PropertysSobyt(Window10Buttons6.MyObj, e, Nothing, "Click")
            ' Both sides are upper-cased, so the match ignores case. The Boolean result is turned
            ' into "True" or "False" by CStr before it reaches returnBoolean.
            If returnBoolean(CStr(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen"))) Then

                ' The label is cleared before the append, so after a match Label1 holds only this
                ' button's text.
                RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
                RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""

            End If

            ' Example: with Label1 "12" and button text "7", no match leaves "127". A match leaves
            ' "7".
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text

            ' This runs only on the non-initializing path, after the label has been updated.
            mycoll.Zavershit()
        End If
    End Sub
    ''' <summary>
    ''' These are the same steps as the Buttons6 handler, applied to Window10Buttons7.
    ''' </summary>
    Public Sub Window10Buttons7_Click(sender As Object, e As EventArgs) Handles Window10Buttons7.Click

        If RunProj.isINITIALIZATED Then

        Else
            Dim mycoll As New PropertysSobyt(Window10Buttons7.MyObj, e, Nothing, "Click")
            If returnBoolean(CStr(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen"))) Then

                RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
                RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""

            End If

            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text

            mycoll.Zavershit()
        End If
    End Sub
    Public Sub Window10Buttons8_Click(sender As Object, e As EventArgs) Handles Window10Buttons8.Click

        If RunProj.isINITIALIZATED Then

        Else
            Dim mycoll As New PropertysSobyt(Window10Buttons8.MyObj, e, Nothing, "Click")
            If returnBoolean(CStr(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen"))) Then

                RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
                RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""

            End If

            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text

            mycoll.Zavershit()
        End If
    End Sub
    Public Sub Window10Buttons9_Click(sender As Object, e As EventArgs) Handles Window10Buttons9.Click

        If RunProj.isINITIALIZATED Then

        Else
            Dim mycoll As New PropertysSobyt(Window10Buttons9.MyObj, e, Nothing, "Click")
            If returnBoolean(CStr(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen"))) Then

                RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
                RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""

            End If

            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text

            mycoll.Zavershit()
        End If
    End Sub
    ''' <summary>
    ''' All five handlers are identical apart from their button, so any change must be made in each
    ''' of them.
    ''' </summary>
    Public Sub Window10Buttons10_Click(sender As Object, e As EventArgs) Handles Window10Buttons10.Click

        If RunProj.isINITIALIZATED Then

        Else
            Dim mycoll As New PropertysSobyt(Window10Buttons10.MyObj, e, Nothing, "Click")
            If returnBoolean(CStr(UCase(RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value) = UCase("It is necessary to clear the screen"))) Then

                RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ""
                RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = ""

            End If

            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text & mycoll.MyObj.obj.Props.Text

            mycoll.Zavershit()
        End If
    End Sub
End Module
