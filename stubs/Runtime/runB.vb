' Stand-in for the builder's run-time library: a button (runB).

Public Class runB
    Inherits System.Windows.Forms.Button
    Public MyObj As Object
    Public ReadOnly Props As runBProps
    Public Event Created As MyEvents.CreatedEventHandler

    Public Sub New()
        Props = New runBProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub

    ''' <summary>As on Windows, a minimised window is not painted: Paint waits until it comes back.</summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim window As runF = TryCast(FindForm(), runF)
        If window Is Nothing OrElse Not window.IsMinimized Then MyBase.OnPaint(e)
    End Sub
End Class

Public Class runBProps
    Inherits TextImageProps
    Private ReadOnly b As ButtonBase

    Public Sub New(b As ButtonBase)
        MyBase.New(b)
        Me.b = b
    End Sub

    Public Property FlatStyle As String
        Get
            Return b.FlatStyle.ToString()
        End Get
        Set(v As String)
            b.FlatStyle = ToEnum(Of FlatStyle)(v, "Default", "Standard")
        End Set
    End Property

    Public Sub Focus()
        b.Focus()
    End Sub
End Class
