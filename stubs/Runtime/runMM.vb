' Stand-in for the builder's run-time library: a window's main menu (runMM), which holds items (runMMs).

Public Class runMM
    Inherits MenuStrip
    Public MyObj As Object
    Public ReadOnly Props As runMMProps

    Public Sub New()
        Props = New runMMProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runMMProps
    Inherits ControlProps

    Public Sub New(menu As MenuStrip)
        MyBase.New(menu)
    End Sub
End Class
