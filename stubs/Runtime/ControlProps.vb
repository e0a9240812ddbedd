' Stand-in for the builder's run-time library: the properties (Props) that every object on a form
' has. Each value the code sets takes effect on the control at once.
Imports System.Reflection

Public Class ControlProps
    Protected ReadOnly c As Control
    Private nameValue, visibleValue, anchorValue, imageValue, cursorValue As String
    Private Shared ReadOnly Tips As New ToolTip

    Public Sub New(c As Control)
        Me.c = c
        AddHandler c.MouseUp, Sub(sender, e) If e.Button = MouseButtons.Right Then Menu()?.Show(c, e.Location)
    End Sub

    Public Property Name As String
        Get
            Return nameValue
        End Get
        Set(v As String)
            nameValue = v
            c.Name = v
        End Set
    End Property

    Public Property Index As String = "0"
    Public Property Tag As String

    Public Overridable Property Text As String
        Get
            Return c.Text
        End Get
        Set(v As String)
            c.Text = v
        End Set
    End Property

    Public Property X As Integer
        Get
            Return c.Left
        End Get
        Set(v As Integer)
            c.Left = v
        End Set
    End Property

    Public Property Y As Integer
        Get
            Return c.Top
        End Get
        Set(v As Integer)
            c.Top = v
        End Set
    End Property

    Public Overridable Property Width As Integer
        Get
            Return c.Width
        End Get
        Set(v As Integer)
            c.Width = v
        End Set
    End Property

    Public Overridable Property Height As Integer
        Get
            Return c.Height
        End Get
        Set(v As Integer)
            c.Height = v
        End Set
    End Property

    Public Property TabIndex As Integer
        Get
            Return c.TabIndex
        End Get
        Set(v As Integer)
            c.TabIndex = v
        End Set
    End Property

    Public Property TabStop As String
        Get
            Return YesNo(c.TabStop)
        End Get
        Set(v As String)
            c.TabStop = DaOrNet(v)
        End Set
    End Property

    Public Property Enabled As String
        Get
            Return YesNo(c.Enabled)
        End Get
        Set(v As String)
            c.Enabled = DaOrNet(v)
        End Set
    End Property

    ''' <summary>The object's own setting: a control on a hidden window keeps it.</summary>
    Public Overridable Property Visible As String
        Get
            Return visibleValue
        End Get
        Set(v As String)
            visibleValue = v
            c.Visible = DaOrNet(v)
        End Set
    End Property

    Public Property Anchor As String
        Get
            Return anchorValue
        End Get
        Set(v As String)
            anchorValue = v
            c.Anchor = ToAnchor(v)
        End Set
    End Property

    Public Property Dock As String
        Get
            Return c.Dock.ToString()
        End Get
        Set(v As String)
            c.Dock = ToEnum(Of DockStyle)(v)
        End Set
    End Property

    Public Property BackColor As String
        Get
            Return FromColor(c.BackColor)
        End Get
        Set(v As String)
            c.BackColor = ToColor(v)
        End Set
    End Property

    Public Property ForeColor As String
        Get
            Return FromColor(c.ForeColor)
        End Get
        Set(v As String)
            c.ForeColor = ToColor(v)
        End Set
    End Property

    Public Property BackgroundImage As String
        Get
            Return imageValue
        End Get
        Set(v As String)
            imageValue = v
            c.BackgroundImage = LoadImage(v)
        End Set
    End Property

    Public Property BackgroundImageLayout As String
        Get
            Return c.BackgroundImageLayout.ToString()
        End Get
        Set(v As String)
            c.BackgroundImageLayout = ToEnum(Of ImageLayout)(v)
        End Set
    End Property

    ''' <summary>"3D", "Fixed single" or "Nothing", on the controls that have a border.</summary>
    Public Property BorderStyle As String
        Get
            Return CObj(c).BorderStyle.ToString()
        End Get
        Set(v As String)
            CObj(c).BorderStyle = ToEnum(Of BorderStyle)(v, "3d", "Fixed3D")
        End Set
    End Property

    Public Property Cursor As String
        Get
            Return cursorValue
        End Get
        Set(v As String)
            cursorValue = v
            Dim p As PropertyInfo = GetType(Cursors).GetProperty(v.Replace(" ", ""),
                BindingFlags.Public Or BindingFlags.Static Or BindingFlags.IgnoreCase)
            If p IsNot Nothing Then c.Cursor = CType(p.GetValue(Nothing), Cursor)
        End Set
    End Property

    Public Property FontFamily As String
        Get
            Return c.Font.FontFamily.Name
        End Get
        Set(v As String)
            c.Font = New Font(v, c.Font.Size, c.Font.Style)
        End Set
    End Property

    Public Property FontSize As Integer
        Get
            Return CInt(c.Font.Size)
        End Get
        Set(v As Integer)
            c.Font = New Font(c.Font.FontFamily, v, c.Font.Style)
        End Set
    End Property

    Public Property FontBold As String
        Get
            Return YesNo(c.Font.Bold)
        End Get
        Set(v As String)
            SetStyle(FontStyle.Bold, v)
        End Set
    End Property

    Public Property FontItalic As String
        Get
            Return YesNo(c.Font.Italic)
        End Get
        Set(v As String)
            SetStyle(FontStyle.Italic, v)
        End Set
    End Property

    Public Property FontUnderline As String
        Get
            Return YesNo(c.Font.Underline)
        End Get
        Set(v As String)
            SetStyle(FontStyle.Underline, v)
        End Set
    End Property

    Public Property FontStrikeout As String
        Get
            Return YesNo(c.Font.Strikeout)
        End Get
        Set(v As String)
            SetStyle(FontStyle.Strikeout, v)
        End Set
    End Property

    Private Sub SetStyle(style As FontStyle, v As String)
        Dim s As FontStyle = If(DaOrNet(v), c.Font.Style Or style, c.Font.Style And Not style)
        c.Font = New Font(c.Font, s)
    End Sub

    ' 0 means no limit, as in WinForms.
    Public Property MaximumWidth As Integer
        Get
            Return c.MaximumSize.Width
        End Get
        Set(v As Integer)
            c.MaximumSize = New Size(v, c.MaximumSize.Height)
        End Set
    End Property

    Public Property MaximumHeight As Integer
        Get
            Return c.MaximumSize.Height
        End Get
        Set(v As Integer)
            c.MaximumSize = New Size(c.MaximumSize.Width, v)
        End Set
    End Property

    Public Property MinimumWidth As Integer
        Get
            Return c.MinimumSize.Width
        End Get
        Set(v As Integer)
            c.MinimumSize = New Size(v, c.MinimumSize.Height)
        End Set
    End Property

    Public Property MinimumHeight As Integer
        Get
            Return c.MinimumSize.Height
        End Get
        Set(v As Integer)
            c.MinimumSize = New Size(c.MinimumSize.Width, v)
        End Set
    End Property

    Public Property PaddingLeft As Integer
        Get
            Return c.Padding.Left
        End Get
        Set(v As Integer)
            c.Padding = New Padding(v, c.Padding.Top, c.Padding.Right, c.Padding.Bottom)
        End Set
    End Property

    Public Property PaddingTop As Integer
        Get
            Return c.Padding.Top
        End Get
        Set(v As Integer)
            c.Padding = New Padding(c.Padding.Left, v, c.Padding.Right, c.Padding.Bottom)
        End Set
    End Property

    Public Property PaddingRight As Integer
        Get
            Return c.Padding.Right
        End Get
        Set(v As Integer)
            c.Padding = New Padding(c.Padding.Left, c.Padding.Top, v, c.Padding.Bottom)
        End Set
    End Property

    Public Property PaddingBottom As Integer
        Get
            Return c.Padding.Bottom
        End Get
        Set(v As Integer)
            c.Padding = New Padding(c.Padding.Left, c.Padding.Top, c.Padding.Right, v)
        End Set
    End Property

    Public Property ToolTip As String
        Get
            Return Tips.GetToolTip(c)
        End Get
        Set(v As String)
            Tips.SetToolTip(c, v)
        End Set
    End Property

    ''' <summary>The context menu, by its name on the same form; "Nothing" for none. A right click looks it up.</summary>
    Public Property ContextMenuStrip As String = "Nothing"

    ''' <summary>ContextMenuStrip, as most parts set it: Props(True), 009 by this name.</summary>
    Default Public Property BackSizeMode(b As Boolean) As String
        Get
            Return ContextMenuStrip
        End Get
        Set(v As String)
            ContextMenuStrip = v
        End Set
    End Property

    ''' <summary>The context menu that ContextMenuStrip names, looked up now; Nothing for none.</summary>
    Friend Function Menu() As ContextMenuStrip
        Dim found As runCM = TryCast(FromName(c, ContextMenuStrip), runCM)
        Return If(found Is Nothing, Nothing, found.CnMn)
    End Function
End Class
