' Stand-in for the builder's run-time library: a list box (runL).

Public Class runL
    Inherits ListBox
    Public MyObj As Object
    Public ReadOnly Props As runLProps

    Public Sub New()
        Props = New runLProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runLProps
    Inherits ControlProps
    Private ReadOnly l As ListBox

    Public Sub New(l As ListBox)
        MyBase.New(l)
        Me.l = l
    End Sub

    ''' <summary>The lines of the list; setting it to a list or an array replaces them all.</summary>
    Public Property Items As Object
        Get
            Return l.Items.Cast(Of Object)().ToArray()
        End Get
        Set(v As Object)
            l.Items.Clear()
            For Each item As Object In CType(v, IEnumerable)
                l.Items.Add(item)
            Next
        End Set
    End Property
End Class
