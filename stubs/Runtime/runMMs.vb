' Stand-in for the builder's run-time library: an item of a tool panel, a main menu or a context
' menu (runMMs). It is a ToolStripMenuItem, so one class serves all three.

Public Class runMMs
    Inherits ToolStripMenuItem
    Public MyObj As Object
    Public ReadOnly Props As runMMsProps

    Public Sub New()
        Props = New runMMsProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub

    ''' <summary>Initial raises every object in turn; an item stands where its Position puts it.</summary>
    Public Sub BringToFront()
    End Sub
End Class

Public Class runMMsProps
    Inherits VisualProps
    Private ReadOnly item As ToolStripMenuItem

    Public Sub New(item As ToolStripMenuItem)
        MyBase.New(item)
        Me.item = item
    End Sub

    ''' <summary>Kept only: the designer's "Yes" names no side of the panel.</summary>
    Public Property Alignment As String
    ''' <summary>Kept only: the submenu by a context menu's name; the programs set "Nothing".</summary>
    Public Property DropDown As String

    Public Property Visible As String
        Get
            Return YesNo(item.Available)
        End Get
        Set(v As String)
            item.Available = DaOrNet(v)
        End Set
    End Property

    Public Property Checked As String
        Get
            Return YesNo(item.Checked)
        End Get
        Set(v As String)
            item.Checked = DaOrNet(v)
        End Set
    End Property

    Public Property CheckOnClick As String
        Get
            Return YesNo(item.CheckOnClick)
        End Get
        Set(v As String)
            item.CheckOnClick = DaOrNet(v)
        End Set
    End Property

    Public Property AutoToolTip As String
        Get
            Return YesNo(item.AutoToolTip)
        End Get
        Set(v As String)
            item.AutoToolTip = DaOrNet(v)
        End Set
    End Property

    Public Property ToolTipText As String
        Get
            Return item.ToolTipText
        End Get
        Set(v As String)
            item.ToolTipText = v
        End Set
    End Property

    Public Property ImageScaling As String
        Get
            Return YesNo(item.ImageScaling = ToolStripItemImageScaling.SizeToFit)
        End Get
        Set(v As String)
            item.ImageScaling = If(DaOrNet(v), ToolStripItemImageScaling.SizeToFit, ToolStripItemImageScaling.None)
        End Set
    End Property

    Public Property ImageTransparentColor As String
        Get
            Return FromColor(item.ImageTransparentColor)
        End Get
        Set(v As String)
            item.ImageTransparentColor = ToColor(v)
        End Set
    End Property

    ''' <summary>"Image", "Text", "Image and text" or "Nothing".</summary>
    Public Property DisplayStyle As String
        Get
            Return item.DisplayStyle.ToString()
        End Get
        Set(v As String)
            item.DisplayStyle = ToEnum(Of ToolStripItemDisplayStyle)(v)
        End Set
    End Property

    ''' <summary>"Horizontal0", "Vertical90" or "Vertical270".</summary>
    Public Property TextDirection As String
        Get
            Return item.TextDirection.ToString()
        End Get
        Set(v As String)
            item.TextDirection = ToEnum(Of ToolStripTextDirection)(v, "Horizontal0", "Horizontal")
        End Set
    End Property

    Public Property ShortcutKeys As String
        Get
            Return item.ShortcutKeys.ToString()
        End Get
        Set(v As String)
            item.ShortcutKeys = ToEnum(Of Keys)(v)
        End Set
    End Property

    Public Property ShowShortcutKeys As String
        Get
            Return YesNo(item.ShowShortcutKeys)
        End Get
        Set(v As String)
            item.ShowShortcutKeys = DaOrNet(v)
        End Set
    End Property

    ''' <summary>The item's place among the items of its panel or menu, from 0.</summary>
    Public Property Position As Integer
        Get
            Return If(item.Owner Is Nothing, 0, item.Owner.Items.IndexOf(item))
        End Get
        Set(v As Integer)
            Dim owner As ToolStrip = item.Owner
            If owner Is Nothing Then Return
            owner.Items.Remove(item)
            owner.Items.Insert(Math.Min(v, owner.Items.Count), item)
        End Set
    End Property
End Class
