' Stand-in for the builder's run-time library: a picture (runPb).

Public Class runPb
    Inherits PictureBox
    Public MyObj As Object
    Public ReadOnly Props As runPbProps

    Public Sub New()
        Props = New runPbProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runPbProps
    Inherits ControlProps
    Private ReadOnly p As PictureBox

    Public Sub New(p As PictureBox)
        MyBase.New(p)
        Me.p = p
    End Sub

    ''' <summary>How the picture fits the box: "Normal", "Zoom", "StretchImage", ...</summary>
    Public Property SizeMode As String
        Get
            Return p.SizeMode.ToString()
        End Get
        Set(v As String)
            p.SizeMode = ToEnum(Of PictureBoxSizeMode)(v)
        End Set
    End Property
End Class
