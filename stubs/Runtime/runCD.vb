' Stand-in for the builder's run-time library: a colour dialog (runCD).

Public Class runCD
    Inherits RunComponent
    Public ReadOnly Props As New runCDProps
End Class

Public Class runCDProps
    Inherits DialogProps(Of System.Windows.Forms.ColorDialog)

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
