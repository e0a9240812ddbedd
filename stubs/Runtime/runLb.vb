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

''' <summary>Text and picture of a label or button (late bound: they share no WinForms base).</summary>
Public Class TextImageProps
    Inherits ControlProps
    Private imageValue As String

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

    Public Property Image As String
        Get
            Return imageValue
        End Get
        Set(v As String)
            imageValue = v
            CObj(c).Image = LoadImage(v)
        End Set
    End Property

    Public Property ImageAlign As String
        Get
            Return CObj(c).ImageAlign.ToString()
        End Get
        Set(v As String)
            CObj(c).ImageAlign = ToAlignment(v)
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

    Friend Shared Function ToAlignment(v As String) As ContentAlignment
        Return ToEnum(Of ContentAlignment)(v, "Center", "MiddleCenter", "Onleft", "MiddleLeft", "Onright", "MiddleRight")
    End Function
End Class
