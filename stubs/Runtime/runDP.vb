' Stand-in for the builder's run-time library: a double panel (runDP), two panels with a splitter
' between them (Panel1, Panel2).

Public Class runDP
    Inherits SplitContainer
    Public MyObj As Object
    Public ReadOnly Props As runDPProps
    Public Event Created As MyEvents.CreatedEventHandler

    Public Sub New()
        Props = New runDPProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

Public Class runDPProps
    Inherits ControlProps
    Private ReadOnly p As SplitContainer

    Public Sub New(p As SplitContainer)
        MyBase.New(p)
        Me.p = p
    End Sub

    ''' <summary>"Vertical": the panels side by side; "Horizontal": one above the other.</summary>
    Public Property Orientation As String
        Get
            Return p.Orientation.ToString()
        End Get
        Set(v As String)
            p.Orientation = ToEnum(Of Orientation)(v)
        End Set
    End Property

    Public Property SplitterDistance As Integer
        Get
            Return p.SplitterDistance
        End Get
        Set(v As Integer)
            p.SplitterDistance = v
        End Set
    End Property
End Class
