' Implements the equals, the four arithmetic operator and the backspace buttons of a calculator
' window, all working on shared state held in named project objects. Label1's text is the display
' and right operand, MemoryNumber1 holds the left operand, and MemoryOperation holds the pending
' operator. Each operator handler first runs the equals handler to fold in any pending operation,
' then records its own operator. Every handler returns at once while RunProj.isINITIALIZATED is
' true, and otherwise brackets its work between creating a PropertysSobyt for its button and
' calling Zavershit on it.
Option Strict Off
Option Explicit On
Partial Module CodeAlg
    ''' <summary>
    ''' WithEvents fields, each holding a new runB, so that the Handles clauses below can bind to
    ''' their Click events.
    ''' </summary>
    Public WithEvents Window10ButtonEqual0 As New runB
    Public WithEvents Window10ButtonOperations1 As New runB
    Public WithEvents Window10ButtonOperations2 As New runB
    Public WithEvents Window10ButtonOperations3 As New runB
    Public WithEvents Window10ButtonOperations4 As New runB
    Public WithEvents Window10ButtonBackspace0 As New runB

    Public Sub Window10ButtonEqual0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonEqual0.Click

        If RunProj.isINITIALIZATED Then
            Return

        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Window10ButtonEqual0.MyObj, e, Nothing, "Click")
        ' Applies the pending operator with MemoryNumber1 on the left and the display on the
        ' right; for example, MemoryNumber1 "8", operator "-" and display "3" put 5 on the
        ' display.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value) = UCase("+")) Then
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryNumber1").Props.Value) + ToDouble(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text)
        Else
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value) = UCase("-")) Then
                RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryNumber1").Props.Value) - ToDouble(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text)
            Else
                If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value) = UCase("*")) Then
                    RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryNumber1").Props.Value) * ToDouble(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text)
                Else
                    If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value) = UCase("/")) Then
                        RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryNumber1").Props.Value) / ToDouble(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text)
                    End If
                End If
            End If
        End If
        ' Runs even when no operator matched, so an empty operator only copies the display into
        ' MemoryNumber1 without any arithmetic.
        RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value = ""
        ' The result becomes the next left operand, which lets a later operator continue from it.
        RunProj.GetObjFromUniqName("Window1.MemoryNumber1").Props.Value = RunProj.GetObjFromUniqName("Window1.Label1").Props.Text
        sobyt.Zavershit()

    End Sub

    Public Sub Window10ButtonOperations1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonOperations1.Click

        If RunProj.isINITIALIZATED Then
            Return

        End If
        ' The four operator handlers are identical apart from the button they are bound to.
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Window10ButtonOperations1.MyObj, e, Nothing, "Click")
        ' Settles the pending operation before the new one is stored, so "2 + 3 *" shows 5 and
        ' keeps 5 as the left operand. The nested handler receives Nothing as its event arguments.
        Window10ButtonEqual0_Click(Window10ButtonEqual0, Nothing)
        ' The clicked button's own Text is stored as the operator, so the equals handler matches
        ' it only if the caption is exactly one of +, -, * or /.
        RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value = sobyt.MyObj.obj.Props.Text
        ' Stores this message in MemoryCleaning each time an operator is pressed.
        RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = "It is necessary to clear the screen"
        sobyt.Zavershit()

    End Sub

    Public Sub Window10ButtonOperations2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonOperations2.Click

        If RunProj.isINITIALIZATED Then
            Return

        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Window10ButtonOperations2.MyObj, e, Nothing, "Click")
        ' Folds in the pending operation first, exactly as in the first operator handler.
        Window10ButtonEqual0_Click(Window10ButtonEqual0, Nothing)
        RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value = sobyt.MyObj.obj.Props.Text
        RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = "It is necessary to clear the screen"
        sobyt.Zavershit()

    End Sub

    Public Sub Window10ButtonOperations3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonOperations3.Click

        If RunProj.isINITIALIZATED Then
            Return

        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Window10ButtonOperations3.MyObj, e, Nothing, "Click")
        ' Folds in the pending operation first, exactly as in the first operator handler.
        Window10ButtonEqual0_Click(Window10ButtonEqual0, Nothing)
        RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value = sobyt.MyObj.obj.Props.Text
        RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = "It is necessary to clear the screen"
        sobyt.Zavershit()

    End Sub

    Public Sub Window10ButtonOperations4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonOperations4.Click

        If RunProj.isINITIALIZATED Then
            Return

        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Window10ButtonOperations4.MyObj, e, Nothing, "Click")
        ' Folds in the pending operation first, exactly as in the first operator handler.
        Window10ButtonEqual0_Click(Window10ButtonEqual0, Nothing)
        RunProj.GetObjFromUniqName("Window1.MemoryOperation").Props.Value = sobyt.MyObj.obj.Props.Text
        RunProj.GetObjFromUniqName("Window1.MemoryCleaning").Props.Value = "It is necessary to clear the screen"
        sobyt.Zavershit()

    End Sub

    Public Sub Window10ButtonBackspace0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonBackspace0.Click

        If RunProj.isINITIALIZATED Then
            Return

        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Window10ButtonBackspace0.MyObj, e, Nothing, "Click")
        ' Acts only when the display has at least one character, which keeps the length passed
        ' below from going negative on an empty display.
        If returnBoolean(ToDouble(RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Charslength(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text)) > ToDouble("0")) Then
            ' Passes start "1" and a length one less than the display's current character count to
            ' the Substring member of the shared text object.
            RunProj.GetObjFromUniqName("Window1.Label1").Props.Text = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Substring(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text, "1", ToDouble(RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Charslength(RunProj.GetObjFromUniqName("Window1.Label1").Props.Text)) - ToDouble("1"))
        End If
        sobyt.Zavershit()

    End Sub

End Module
