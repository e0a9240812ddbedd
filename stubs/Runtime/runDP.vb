' Stand-in for the builder's run-time library: a double panel (runDP), two panels with a splitter
' between them (Panel1, Panel2).

Public Class runDP
    Inherits SplitContainer
    Public MyObj As Object
    Public ReadOnly Props As runDPProps

    Public Sub New()
        Props = New runDPProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runDPProps
    Inherits ControlProps
    Private ReadOnly p As SplitContainer

    ''' <summary>The settings of one panel, which end in 1 (Panel1: left or top) or 2 (Panel2).</summary>
    Private ReadOnly one, two As ScrollableProps

    Public Sub New(p As SplitContainer)
        MyBase.New(p)
        Me.p = p
        one = New ScrollableProps(p.Panel1)
        two = New ScrollableProps(p.Panel2)
    End Sub

    ''' <summary>"Vertical": the panels side by side; "Horizontal": one above the other.</summary>
    Public Property Orientation As String
        Get
            Return p.Orientation.ToString()
        End Get
        Set(v As String)
            p.Orientation = ToEnum(Of Orientation)(v)
        End Set
    End Property

    Public Property SplitterDistance As Integer
        Get
            Return p.SplitterDistance
        End Get
        Set(v As Integer)
            p.SplitterDistance = v
        End Set
    End Property

    Public Property BackColor1 As String
        Get
            Return one.BackColor
        End Get
        Set(v As String)
            one.BackColor = v
        End Set
    End Property

    Public Property BackColor2 As String
        Get
            Return two.BackColor
        End Get
        Set(v As String)
            two.BackColor = v
        End Set
    End Property

    Public Property BackgroundImage1 As String
        Get
            Return one.BackgroundImage
        End Get
        Set(v As String)
            one.BackgroundImage = v
        End Set
    End Property

    Public Property BackgroundImage2 As String
        Get
            Return two.BackgroundImage
        End Get
        Set(v As String)
            two.BackgroundImage = v
        End Set
    End Property

    Public Property BackgroundImageLayout1 As String
        Get
            Return one.BackgroundImageLayout
        End Get
        Set(v As String)
            one.BackgroundImageLayout = v
        End Set
    End Property

    Public Property BackgroundImageLayout2 As String
        Get
            Return two.BackgroundImageLayout
        End Get
        Set(v As String)
            two.BackgroundImageLayout = v
        End Set
    End Property

    Public Property Cursor1 As String
        Get
            Return one.Cursor
        End Get
        Set(v As String)
            one.Cursor = v
        End Set
    End Property

    Public Property Cursor2 As String
        Get
            Return two.Cursor
        End Get
        Set(v As String)
            two.Cursor = v
        End Set
    End Property

    Public Property Scroll1 As String
        Get
            Return one.Scroll
        End Get
        Set(v As String)
            one.Scroll = v
        End Set
    End Property

    Public Property Scroll2 As String
        Get
            Return two.Scroll
        End Get
        Set(v As String)
            two.Scroll = v
        End Set
    End Property

    ''' <summary>A panel's context menu, by its name on the same form; "Nothing" for none.</summary>
    Public Property ContextMenu1(b As Boolean) As String
        Get
            Return one(b)
        End Get
        Set(v As String)
            one(b) = v
        End Set
    End Property

    Public Property ContextMenu2(b As Boolean) As String
        Get
            Return two(b)
        End Get
        Set(v As String)
            two(b) = v
        End Set
    End Property

    Public Property Panel1Collapsed As String
        Get
            Return YesNo(p.Panel1Collapsed)
        End Get
        Set(v As String)
            p.Panel1Collapsed = DaOrNet(v)
        End Set
    End Property

    Public Property Panel2Collapsed As String
        Get
            Return YesNo(p.Panel2Collapsed)
        End Get
        Set(v As String)
            p.Panel2Collapsed = DaOrNet(v)
        End Set
    End Property

    Public Property Panel1MinSize As Integer
        Get
            Return p.Panel1MinSize
        End Get
        Set(v As Integer)
            p.Panel1MinSize = v
        End Set
    End Property

    Public Property Panel2MinSize As Integer
        Get
            Return p.Panel2MinSize
        End Get
        Set(v As Integer)
            p.Panel2MinSize = v
        End Set
    End Property

    Public Property SplitterIncrement As Integer
        Get
            Return p.SplitterIncrement
        End Get
        Set(v As Integer)
            p.SplitterIncrement = v
        End Set
    End Property

    Public Property SplitterWidth As Integer
        Get
            Return p.SplitterWidth
        End Get
        Set(v As Integer)
            p.SplitterWidth = v
        End Set
    End Property

    ''' <summary>The panel that keeps its size when the double panel is resized: "Panel1", "Panel2", "Nothing".</summary>
    Public Property FixedPanel As String
        Get
            Return p.FixedPanel.ToString()
        End Get
        Set(v As String)
            p.FixedPanel = ToEnum(Of FixedPanel)(v)
        End Set
    End Property

    ''' <summary>"Yes": the user cannot move the splitter.</summary>
    Public Property FixedSplitter As String
        Get
            Return YesNo(p.IsSplitterFixed)
        End Get
        Set(v As String)
            p.IsSplitterFixed = DaOrNet(v)
        End Set
    End Property
End Class
