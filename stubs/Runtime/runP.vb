' Stand-in for the builder's run-time library: a panel (runP), which holds other objects.

Public Class runP
    Inherits System.Windows.Forms.Panel
    Public MyObj As Object
    Public ReadOnly Props As runPProps

    Public Sub New()
        Props = New runPProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runPProps
    Inherits ScrollableProps

    Public Sub New(c As ScrollableControl)
        MyBase.New(c)
    End Sub
End Class
