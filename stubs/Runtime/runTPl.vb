' Stand-in for the builder's run-time library: a tool panel (runTPl), which holds items (runMMs).

Public Class runTPl
    Inherits ToolStrip
    Public MyObj As Object
    Public ReadOnly Props As runTPlProps

    Public Sub New()
        MyBase.New()
        Props = New runTPlProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runTPlProps
    Inherits ControlProps
    Private ReadOnly panel As ToolStrip

    Public Sub New(panel As ToolStrip)
        MyBase.New(panel)
        Me.panel = panel
    End Sub

    ''' <summary>"Horizontal" or "Vertical".</summary>
    Public Property OrientationTools As String
        Get
            Return panel.Orientation.ToString()
        End Get
        Set(v As String)
            panel.LayoutStyle = If(ToEnum(Of Orientation)(v) = Orientation.Vertical,
                ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.HorizontalStackWithOverflow)
        End Set
    End Property
End Class
