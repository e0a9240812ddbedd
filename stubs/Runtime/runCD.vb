' Stand-in for the builder's run-time library: a colour dialog (runCD).

Public Class runCD
    Inherits RunComponent
    Public ReadOnly Props As New runCDProps
End Class

Public Class runCDProps
    Inherits ComponentProps
    Private ReadOnly dialog As New System.Windows.Forms.ColorDialog

    ''' <summary>"Yes" when the last Showdialog was closed without a colour chosen.</summary>
    Public ReadOnly Property Wascancel As String = "No"

    ''' <summary>Shows the dialog; the colour chosen becomes DialogColor.</summary>
    Public Sub Showdialog()
        _Wascancel = YesNo(dialog.ShowDialog() <> DialogResult.OK)
    End Sub

    ''' <summary>The colour the dialog starts with and the one chosen.</summary>
    Public Property DialogColor As String
        Get
            Return FromColor(dialog.Color)
        End Get
        Set(v As String)
            dialog.Color = ToColor(v)
        End Set
    End Property
End Class
