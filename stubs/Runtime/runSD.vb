' Stand-in for the builder's run-time library: a save dialog (runSD).

Public Class runSD
    Inherits RunComponent
    Public ReadOnly Props As New runSDProps
End Class

Public Class runSDProps
    Inherits DialogProps(Of SaveFileDialog)

    ''' <summary>The file the dialog starts with and the one chosen.</summary>
    Public Property Filename As String
        Get
            Return dialog.FileName
        End Get
        Set(v As String)
            dialog.FileName = v
        End Set
    End Property

    Public Property Filter As String
        Get
            Return dialog.Filter
        End Get
        Set(v As String)
            dialog.Filter = v
        End Set
    End Property

    Public Property FilterIndex As String
        Get
            Return CStr(dialog.FilterIndex)
        End Get
        Set(v As String)
            dialog.FilterIndex = CInt(ToDouble(v))
        End Set
    End Property

    Public Property DefaultExt As String
        Get
            Return dialog.DefaultExt
        End Get
        Set(v As String)
            dialog.DefaultExt = v
        End Set
    End Property

    Public Property InitialDirectory As String
        Get
            Return dialog.InitialDirectory
        End Get
        Set(v As String)
            dialog.InitialDirectory = v
        End Set
    End Property

    Public Property Title As String
        Get
            Return dialog.Title
        End Get
        Set(v As String)
            dialog.Title = v
        End Set
    End Property

    Public Property CheckFileExists As String
        Get
            Return YesNo(dialog.CheckFileExists)
        End Get
        Set(v As String)
            dialog.CheckFileExists = DaOrNet(v)
        End Set
    End Property

    Public Property CheckPathExists As String
        Get
            Return YesNo(dialog.CheckPathExists)
        End Get
        Set(v As String)
            dialog.CheckPathExists = DaOrNet(v)
        End Set
    End Property
End Class
