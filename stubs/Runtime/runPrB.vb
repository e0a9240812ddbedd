' Stand-in for the builder's run-time library: a progress bar (runPrB).

Public Class runPrB
    Inherits System.Windows.Forms.ProgressBar
    Public MyObj As Object
    Public ReadOnly Props As runPrBProps

    Public Sub New()
        Props = New runPrBProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runPrBProps
    Inherits ControlProps
    Private ReadOnly bar As System.Windows.Forms.ProgressBar

    Public Sub New(bar As System.Windows.Forms.ProgressBar)
        MyBase.New(bar)
        Me.bar = bar
    End Sub

    Public Property Value As Integer
        Get
            Return bar.Value
        End Get
        Set(v As Integer)
            bar.Value = v
        End Set
    End Property

    Public Property Minimum As Integer
        Get
            Return bar.Minimum
        End Get
        Set(v As Integer)
            bar.Minimum = v
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return bar.Maximum
        End Get
        Set(v As Integer)
            bar.Maximum = v
        End Set
    End Property

    Public Property StepProgress As Integer
        Get
            Return bar.Step
        End Get
        Set(v As Integer)
            bar.Step = v
        End Set
    End Property

    ''' <summary>"Blocks", "Continuous" or "Marquee".</summary>
    Public Property StyleProgress As String
        Get
            Return bar.Style.ToString()
        End Get
        Set(v As String)
            bar.Style = ToEnum(Of ProgressBarStyle)(v)
        End Set
    End Property

    Public Property MarqueeAnimationSpeed As Integer
        Get
            Return bar.MarqueeAnimationSpeed
        End Get
        Set(v As Integer)
            bar.MarqueeAnimationSpeed = v
        End Set
    End Property

    Public Property RightToLeftLayout As String
        Get
            Return YesNo(bar.RightToLeftLayout)
        End Get
        Set(v As String)
            bar.RightToLeftLayout = DaOrNet(v)
        End Set
    End Property
End Class
