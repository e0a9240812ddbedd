' Stand-in for the builder's run-time library: the useful object "_Show messange", message boxes.

Public Class UsefulMessage
    Inherits PoleznieProps

    ''' <summary>Shows a message with buttons such as "ok" and an icon such as "information" ("default": none).</summary>
    Public Sub Showmessage(text As String, buttons As String, icon As String, caption As String)
        MessageBox.Show(text, caption, ToEnum(Of MessageBoxButtons)(buttons), ToEnum(Of MessageBoxIcon)(icon))
    End Sub
End Class
