' Stand-in for the builder's run-time library: a label (runLb), and the Props that labels and
' buttons share.

Public Class runLb
    Inherits System.Windows.Forms.Label
    Public MyObj As Object
    Public ReadOnly Props As runLbProps

    Public Sub New()
        Props = New runLbProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runLbProps
    Inherits TextImageProps

    Public Sub New(c As Control)
        MyBase.New(c)
    End Sub
End Class

''' <summary>A label's or button's text: its ellipsis and alignment (late bound: they share no WinForms base).</summary>
Public Class TextImageProps
    Inherits ControlProps

    Public Sub New(c As Control)
        MyBase.New(c)
    End Sub

    Public Property AutoEllipsis As String
        Get
            Return YesNo(CObj(c).AutoEllipsis)
        End Get
        Set(v As String)
            CObj(c).AutoEllipsis = DaOrNet(v)
        End Set
    End Property

    Public Property TextAlign As String
        Get
            Return CObj(c).TextAlign.ToString()
        End Get
        Set(v As String)
            CObj(c).TextAlign = ToAlignment(v)
        End Set
    End Property
End Class
