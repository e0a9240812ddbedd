' Stand-in for the builder's run-time library: the properties (Props) that every control on a form
' has, and those it shares with menu items. Each value the code sets takes effect at once.
Imports System.Reflection

''' <summary>
''' What controls and menu items share: name, text, colours, pictures, font, padding and context
''' menu (late bound: a Control and a ToolStripItem share no WinForms base).
''' </summary>
Public Class VisualProps
    Private ReadOnly o As Object
    Private nameValue, imageValue, backgroundImageValue As String

    Public Sub New(o As Object)
        Me.o = o
    End Sub

    Public Property Name As String
        Get
            Return nameValue
        End Get
        Set(v As String)
            nameValue = v
            o.Name = v
        End Set
    End Property

    Public Property Index As String = "0"
    Public Property Tag As String

    Public Overridable Property Text As String
        Get
            Return o.Text
        End Get
        Set(v As String)
            o.Text = v
        End Set
    End Property

    Public Property Enabled As String
        Get
            Return YesNo(o.Enabled)
        End Get
        Set(v As String)
            o.Enabled = DaOrNet(v)
        End Set
    End Property

    Public Property BackColor As String
        Get
            Return FromColor(o.BackColor)
        End Get
        Set(v As String)
            o.BackColor = ToColor(v)
        End Set
    End Property

    Public Property ForeColor As String
        Get
            Return FromColor(o.ForeColor)
        End Get
        Set(v As String)
            o.ForeColor = ToColor(v)
        End Set
    End Property

    Public Property BackgroundImage As String
        Get
            Return backgroundImageValue
        End Get
        Set(v As String)
            backgroundImageValue = v
            o.BackgroundImage = LoadImage(v)
        End Set
    End Property

    ''' <summary>The picture of a label, button, picture box or item: a file relative to the program's folder, such as "Pictures\Picture1.jpg"; a blank placeholder where it is missing.</summary>
    Public Property Image As String
        Get
            Return imageValue
        End Get
        Set(v As String)
            imageValue = v
            o.Image = LoadImage(v)
        End Set
    End Property

    Public Property ImageAlign As String
        Get
            Return o.ImageAlign.ToString()
        End Get
        Set(v As String)
            o.ImageAlign = ToAlignment(v)
        End Set
    End Property

    Public Property TextImageRelation As String
        Get
            Return o.TextImageRelation.ToString()
        End Get
        Set(v As String)
            o.TextImageRelation = ToEnum(Of TextImageRelation)(v)
        End Set
    End Property

    Friend Shared Function ToAlignment(v As String) As ContentAlignment
        Return ToEnum(Of ContentAlignment)(v, "Center", "MiddleCenter", "Onleft", "MiddleLeft", "Onright", "MiddleRight")
    End Function

    Public Property BackgroundImageLayout As String
        Get
            Return o.BackgroundImageLayout.ToString()
        End Get
        Set(v As String)
            o.BackgroundImageLayout = ToEnum(Of ImageLayout)(v)
        End Set
    End Property

    Private Property CurrentFont As Font
        Get
            Return o.Font
        End Get
        Set(v As Font)
            o.Font = v
        End Set
    End Property

    Public Property FontFamily As String
        Get
            Return CurrentFont.FontFamily.Name
        End Get
        Set(v As String)
            Dim f As Font = CurrentFont
            CurrentFont = New Font(v, f.Size, f.Style)
        End Set
    End Property

    Public Property FontSize As Integer
        Get
            Return CInt(CurrentFont.Size)
        End Get
        Set(v As Integer)
            Dim f As Font = CurrentFont
            CurrentFont = New Font(f.FontFamily, v, f.Style)
        End Set
    End Property

    Public Property FontBold As String
        Get
            Return YesNo(CurrentFont.Bold)
        End Get
        Set(v As String)
            CurrentFont = Styled(CurrentFont, FontStyle.Bold, v)
        End Set
    End Property

    Public Property FontItalic As String
        Get
            Return YesNo(CurrentFont.Italic)
        End Get
        Set(v As String)
            CurrentFont = Styled(CurrentFont, FontStyle.Italic, v)
        End Set
    End Property

    Public Property FontUnderline As String
        Get
            Return YesNo(CurrentFont.Underline)
        End Get
        Set(v As String)
            CurrentFont = Styled(CurrentFont, FontStyle.Underline, v)
        End Set
    End Property

    Public Property FontStrikeout As String
        Get
            Return YesNo(CurrentFont.Strikeout)
        End Get
        Set(v As String)
            CurrentFont = Styled(CurrentFont, FontStyle.Strikeout, v)
        End Set
    End Property

    Private Property CurrentPadding As Padding
        Get
            Return o.Padding
        End Get
        Set(v As Padding)
            o.Padding = v
        End Set
    End Property

    Public Property PaddingLeft As Integer
        Get
            Return CurrentPadding.Left
        End Get
        Set(v As Integer)
            Dim p As Padding = CurrentPadding
            p.Left = v
            CurrentPadding = p
        End Set
    End Property

    Public Property PaddingTop As Integer
        Get
            Return CurrentPadding.Top
        End Get
        Set(v As Integer)
            Dim p As Padding = CurrentPadding
            p.Top = v
            CurrentPadding = p
        End Set
    End Property

    Public Property PaddingRight As Integer
        Get
            Return CurrentPadding.Right
        End Get
        Set(v As Integer)
            Dim p As Padding = CurrentPadding
            p.Right = v
            CurrentPadding = p
        End Set
    End Property

    Public Property PaddingBottom As Integer
        Get
            Return CurrentPadding.Bottom
        End Get
        Set(v As Integer)
            Dim p As Padding = CurrentPadding
            p.Bottom = v
            CurrentPadding = p
        End Set
    End Property

    ''' <summary>The context menu, by its name on the same form; "Nothing" for none. A control's right click looks it up.</summary>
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
End Class

''' <summary>The Props that every control has.</summary>
Public Class ControlProps
    Inherits VisualProps
    Protected ReadOnly c As Control
    Private visibleValue, anchorValue, cursorValue As String
    Private Shared ReadOnly Tips As New ToolTip

    Public Sub New(c As Control)
        MyBase.New(c)
        Me.c = c
        AddHandler c.MouseUp, Sub(sender, e) If e.Button = MouseButtons.Right Then Menu()?.Show(c, e.Location)
    End Sub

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

    ' 0 means no limit, as in WinForms. A window's limits bound its inner area, as its Width and
    ' Height do.
    Public Property MaximumWidth As Integer
        Get
            Return c.MaximumSize.Width - Frame(c.MaximumSize.Width).Width
        End Get
        Set(v As Integer)
            c.MaximumSize = New Size(v + Frame(v).Width, c.MaximumSize.Height)
        End Set
    End Property

    Public Property MaximumHeight As Integer
        Get
            Return c.MaximumSize.Height - Frame(c.MaximumSize.Height).Height
        End Get
        Set(v As Integer)
            c.MaximumSize = New Size(c.MaximumSize.Width, v + Frame(v).Height)
        End Set
    End Property

    Public Property MinimumWidth As Integer
        Get
            Return c.MinimumSize.Width - Frame(c.MinimumSize.Width).Width
        End Get
        Set(v As Integer)
            c.MinimumSize = New Size(v + Frame(v).Width, c.MinimumSize.Height)
        End Set
    End Property

    Public Property MinimumHeight As Integer
        Get
            Return c.MinimumSize.Height - Frame(c.MinimumSize.Height).Height
        End Get
        Set(v As Integer)
            c.MinimumSize = New Size(c.MinimumSize.Width, v + Frame(v).Height)
        End Set
    End Property

    ''' <summary>What a window's frame and title bar add around its inner area to a limit that is set (not 0).</summary>
    Private Function Frame(limit As Integer) As Size
        If limit = 0 OrElse TypeOf c IsNot Form Then Return Size.Empty
        Return c.Size - c.ClientSize
    End Function

    Public Property ToolTip As String
        Get
            Return Tips.GetToolTip(c)
        End Get
        Set(v As String)
            Tips.SetToolTip(c, v)
        End Set
    End Property

    ''' <summary>
    ''' The context menu that ContextMenuStrip names, looked up now; Nothing for none. A double
    ''' panel's panel has no descriptor: the double panel's form is its form.
    ''' </summary>
    Friend Function Menu() As ContextMenuStrip
        Dim found As runCM = TryCast(FromName(If(TypeOf c Is SplitterPanel, c.Parent, c), ContextMenuStrip), runCM)
        Return If(found Is Nothing, Nothing, found.CnMn)
    End Function
End Class
