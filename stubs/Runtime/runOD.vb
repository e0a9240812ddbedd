' Stand-in for the builder's run-time library: an open dialog (runOD), which asks for a file.

Public Class runOD
    Inherits RunComponent
    Public ReadOnly Props As New runODProps
End Class

Public Class runODProps
    Inherits ComponentProps
    ''' <summary>The file chosen, or the one the dialog starts with.</summary>
    Public Property Filename As String = ""
    ''' <summary>"Yes" when the last Showdialog was cancelled, else "No".</summary>
    Public Property Wascancel As String = "Yes"
    ''' <summary>The kinds of file offered, such as "Rich text (*.rtf)|*.rtf"; "" for all.</summary>
    Public Property Filter As String = ""

    ''' <summary>Shows the dialog and waits for the user's choice.</summary>
    Public Sub Showdialog()
        Using d As New OpenFileDialog With {.FileName = Filename, .Filter = Filter}
            StartIn(d)
            Dim chosen As Boolean = d.ShowDialog() = DialogResult.OK
            Wascancel = YesNo(Not chosen)
            If chosen Then Filename = d.FileName
        End Using
    End Sub
End Class
