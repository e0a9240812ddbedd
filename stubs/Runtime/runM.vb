' Stand-in for the builder's run-time library: a memory object (runM), a named value.

Public Class runM
    Inherits RunComponent
    Public ReadOnly Props As New runMProps(Me)
    Public Event ChangedValue As EventHandler
    ''' <summary>Raised before a new value is kept, with the new value as text.</summary>
    Public Event ChangingValue(sender As Object, e As String)

    Friend Sub RaiseChangingValue(v As Object)
        RaiseEvent ChangingValue(Me, CStr(v))
    End Sub

    Friend Sub RaiseChangedValue()
        RaiseEvent ChangedValue(Me, EventArgs.Empty)
    End Sub
End Class

Public Class runMProps
    Inherits ComponentProps
    Private ReadOnly m As runM
    Private valueValue As Object

    Public Sub New(m As runM)
        Me.m = m
    End Sub

    ''' <summary>The value; a new one raises ChangingValue, then ChangedValue.</summary>
    Public Property Value As Object
        Get
            Return valueValue
        End Get
        Set(v As Object)
            If Equals(v, valueValue) Then Return
            m.RaiseChangingValue(v)
            valueValue = v
            m.RaiseChangedValue()
        End Set
    End Property
End Class
