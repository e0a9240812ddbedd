' Stand-in for the builder's run-time library: the useful object "_System". Its Keyboardkey
' stands in for the global keyboard state: it reports the keys pressed in the program's own
' windows (its runF windows, not a dialog they open).

Public Class UsefulSystem
    Inherits PoleznieProps
    Implements IMessageFilter
    Private ReadOnly pressed As New Queue(Of String)

    Public Sub New()
        Application.AddMessageFilter(Me)
    End Sub

    ''' <summary>The next key pressed, such as "Right", "Space" or "Return", each reported once; "" when none is left.</summary>
    Public ReadOnly Property Keyboardkey As String
        Get
            If pressed.Count = 0 Then Return ""
            Return pressed.Dequeue()
        End Get
    End Property

    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Const WM_KEYDOWN As Integer = &H100
        If m.Msg = WM_KEYDOWN AndAlso TypeOf Control.FromChildHandle(m.HWnd)?.FindForm() Is runF Then
            Dim k As Keys = CType(m.WParam.ToInt32(), Keys) And Keys.KeyCode
            pressed.Enqueue(If(k = Keys.Return, "Return", k.ToString()))
        End If
        Return False
    End Function

    ''' <summary>Starts a file as the desktop does: a program runs, another file opens in its program.</summary>
    Public Sub Run(file As String, arguments As String)
        Try
            Process.Start(New ProcessStartInfo(FullPath(file), arguments) With {.UseShellExecute = True})
        Catch ex As ComponentModel.Win32Exception
            ' No program: the desktop's xdg-open opens it (Mono finds that opener but does not start it).
            Process.Start("xdg-open", """" & FullPath(file) & """")
        End Try
    End Sub
End Class
