' Stand-in for the builder's run-time library: a stopwatch (runTm), which raises Tick every
' Interval milliseconds while it runs.

Public Class runTm
    Inherits RunComponent
    Public ReadOnly Props As runTmProps
    Public Event Tick As EventHandler
    Private WithEvents timer As New System.Windows.Forms.Timer

    Public Sub New()
        Props = New runTmProps(timer)
    End Sub

    ''' <summary>Starts the stopwatch once its properties are set, if it is enabled.</summary>
    Public Shadows Sub Load()
        If DaOrNet(Props.Enabled) Then timer.Start()
    End Sub

    Private Sub Ticked(sender As Object, e As EventArgs) Handles timer.Tick
        RaiseEvent Tick(Me, e)
    End Sub
End Class

Public Class runTmProps
    Inherits ComponentProps
    Private ReadOnly timer As System.Windows.Forms.Timer

    Public Sub New(timer As System.Windows.Forms.Timer)
        Me.timer = timer
    End Sub

    ''' <summary>The ticks counted so far (the program's own Tick handler counts them).</summary>
    Public Property IntervalCount As Integer

    ''' <summary>Milliseconds between two ticks.</summary>
    Public Property Interval As Integer
        Get
            Return timer.Interval
        End Get
        Set(v As Integer)
            timer.Interval = v
        End Set
    End Property

    Public Sub Start()
        timer.Start()
    End Sub

    Public Sub [Stop]()
        timer.Stop()
    End Sub
End Class
