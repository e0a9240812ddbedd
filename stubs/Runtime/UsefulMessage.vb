' Stand-in for the builder's run-time library: the useful object "_Show messange", message boxes.

Public Class UsefulMessage
    Inherits PoleznieProps

    ''' <summary>"Yes" when the last message was answered with Cancel, else "No".</summary>
    Public ReadOnly Property Wascancel As String = "No"
    ''' <summary>"Yes" when the last message was answered with Yes, else "No".</summary>
    Public ReadOnly Property Wasyes As String = "No"

    ''' <summary>Shows a message with buttons such as "ok" or "yes no cancel" and an icon such as "information" ("default": none).</summary>
    Public Sub Showmessage(text As String, buttons As String, icon As String, caption As String)
        Dim answer As DialogResult = MessageBox.Show(text, caption, ToEnum(Of MessageBoxButtons)(buttons), ToEnum(Of MessageBoxIcon)(icon))
        _Wascancel = YesNo(answer = DialogResult.Cancel)
        _Wasyes = YesNo(answer = DialogResult.Yes)
    End Sub
End Class
