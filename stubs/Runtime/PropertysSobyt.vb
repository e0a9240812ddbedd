' Stand-in for the builder's run-time library: the frame of one event, which gives the handler
' the event's parameters by name.
Public Class PropertysSobyt
    ''' <summary>The event's parameters under MyZnak and their name, such as "#MOUSE X".</summary>
    Public ParamyUp As New Hashtable(StringComparer.OrdinalIgnoreCase)
    ''' <summary>The descriptor of the object whose event this is.</summary>
    Public ReadOnly MyObj As Object
    Private ReadOnly e As Object

    Public Sub New(MyObj As Object, e As Object, Optional sender As Object = Nothing, Optional name As String = "")
        Me.MyObj = MyObj
        Me.e = e
        If TypeOf e Is MouseEventArgs Then
            ParamyUp(MyZnak & "MOUSE X") = CType(e, MouseEventArgs).X
            ParamyUp(MyZnak & "MOUSE Y") = CType(e, MouseEventArgs).Y
        ElseIf TypeOf e Is KeyEventArgs Then
            ParamyUp(MyZnak & "KEY PRESSED") = KeyName(CType(e, KeyEventArgs).KeyCode)
        ElseIf TypeOf e Is KeyPressEventArgs Then
            ParamyUp(MyZnak & "KEY PRESSED") = CType(e, KeyPressEventArgs).KeyChar.ToString()
        ElseIf TypeOf e Is WinsockReceiveProgressEventArgs Then
            ParamyUp(MyZnak & "RECEIVED PERCENT") = CType(e, WinsockReceiveProgressEventArgs).Percent
        End If
    End Sub

    ''' <summary>The name of a key as the code compares it, such as "Enter" or "Space".</summary>
    Public Shared Function KeyName(k As Keys) As String
        If k = Keys.Enter Then Return "Enter"
        Return k.ToString()
    End Function

    ''' <summary>Ends the event: a typed character that the handler changed goes back to the event.</summary>
    Public Sub Zavershit()
        Dim kp As KeyPressEventArgs = TryCast(e, KeyPressEventArgs)
        Dim typed As String = CStr(ParamyUp(MyZnak & "KEY PRESSED"))
        If kp IsNot Nothing AndAlso Len(typed) = 1 Then kp.KeyChar = typed(0)
    End Sub
End Class
