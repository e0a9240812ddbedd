' Stand-in for the builder's run-time library: a memory object (runM), a named value.

Public Class runM
    Inherits RunComponent
    Public ReadOnly Props As New runMProps
End Class

Public Class runMProps
    Inherits ComponentProps
    Public Property Value As Object
End Class
