' Stand-in for the builder's run-time library: a combo box (runCB), a text with a list to pick from.

Public Class runCB
    Inherits ComboBox
    Public MyObj As Object
    Public ReadOnly Props As runCBProps

    Public Sub New()
        Props = New runCBProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runCBProps
    Inherits ControlProps
    Private ReadOnly box As ComboBox

    Public Sub New(box As ComboBox)
        MyBase.New(box)
        Me.box = box
    End Sub

    ''' <summary>The list to pick from, one item a line.</summary>
    Public Property Items As String
        Get
            Return String.Join(vbCrLf, box.Items.Cast(Of Object)())
        End Get
        Set(v As String)
            box.Items.Clear()
            box.Items.AddRange(v.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        End Set
    End Property
End Class
