' Stand-in for the builder's run-time library: a text box (runT), and the Props that text boxes
' and rich documents share.

Public Class runT
    Inherits System.Windows.Forms.TextBox
    Public MyObj As Object
    Public ReadOnly Props As runTProps

    Public Sub New()
        Props = New runTProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub

    ''' <summary>The key's name is in Props.Keypressed before the KeyDown handlers run.</summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        Props.Keypressed = PropertysSobyt.KeyName(e.KeyCode)
        MyBase.OnKeyDown(e)
    End Sub
End Class

Public Class runTProps
    Inherits TextBoxBaseProps
    Private ReadOnly t As TextBox

    Public Sub New(t As TextBox)
        MyBase.New(t)
        Me.t = t
    End Sub

    ''' <summary>Which keys the box takes ("All", "Only digits"); TextBoxAllow applies it.</summary>
    Public Property AllowInput As String = "All"
    ''' <summary>The name of the last key pressed down in the box, such as "Enter".</summary>
    Public Property Keypressed As String

    Public Property PasswordChar As String
        Get
            Return If(t.PasswordChar = Chr(0), "", t.PasswordChar.ToString())
        End Get
        Set(v As String)
            t.PasswordChar = If(v = "", Chr(0), v(0))
        End Set
    End Property

    Public Property ScrollBars As String
        Get
            Return t.ScrollBars.ToString()
        End Get
        Set(v As String)
            t.ScrollBars = ToEnum(Of ScrollBars)(v, "No", "None")
        End Set
    End Property

    ''' <summary>The alignment of the text: "On left", "Center", "On right".</summary>
    Public Property TextPosition As String
        Get
            Return t.TextAlign.ToString()
        End Get
        Set(v As String)
            t.TextAlign = ToEnum(Of HorizontalAlignment)(v, "Onleft", "Left", "Onright", "Right")
        End Set
    End Property
End Class

''' <summary>What text boxes and rich documents share (both are a TextBoxBase).</summary>
Public Class TextBoxBaseProps
    Inherits ControlProps
    Private ReadOnly t As TextBoxBase

    Public Sub New(t As TextBoxBase)
        MyBase.New(t)
        Me.t = t
    End Sub

    Public Property MultiLine As String
        Get
            Return YesNo(t.Multiline)
        End Get
        Set(v As String)
            t.Multiline = DaOrNet(v)
        End Set
    End Property

    Public Property [ReadOnly] As String
        Get
            Return YesNo(t.ReadOnly)
        End Get
        Set(v As String)
            t.ReadOnly = DaOrNet(v)
        End Set
    End Property

    Public Property WordWrap As String
        Get
            Return YesNo(t.WordWrap)
        End Get
        Set(v As String)
            t.WordWrap = DaOrNet(v)
        End Set
    End Property

    Public Property HideSelection As String
        Get
            Return YesNo(t.HideSelection)
        End Get
        Set(v As String)
            t.HideSelection = DaOrNet(v)
        End Set
    End Property

    Public Property MaximumLength As Integer
        Get
            Return t.MaxLength
        End Get
        Set(v As Integer)
            t.MaxLength = v
        End Set
    End Property

    Public Sub Undo()
        t.Undo()
    End Sub

    Public Sub Copy()
        t.Copy()
    End Sub

    Public Sub Cut()
        t.Cut()
    End Sub

    Public Sub Paste()
        t.Paste()
    End Sub

    Public Sub SelectAll()
        t.SelectAll()
    End Sub

    Public Property SelectedText As String
        Get
            Return t.SelectedText
        End Get
        Set(v As String)
            t.SelectedText = v
        End Set
    End Property

    Public Property SelectionStart As String
        Get
            Return CStr(t.SelectionStart)
        End Get
        Set(v As String)
            t.SelectionStart = CInt(ToDouble(v))
        End Set
    End Property

    Public Property SelectionLength As String
        Get
            Return CStr(t.SelectionLength)
        End Get
        Set(v As String)
            t.SelectionLength = CInt(ToDouble(v))
        End Set
    End Property
End Class
