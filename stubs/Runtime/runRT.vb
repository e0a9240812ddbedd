' Stand-in for the builder's run-time library: a rich document (runRT), a RichTextBox.
Imports System.Reflection

Public Class runRT
    Inherits RichTextBox
    Public MyObj As Object
    Public ReadOnly Props As runRTProps

    Public Sub New()
        Props = New runRTProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runRTProps
    Inherits TextBoxBaseProps
    Private ReadOnly rt As RichTextBox

    Public Sub New(rt As RichTextBox)
        MyBase.New(rt)
        Me.rt = rt
    End Sub

    ''' <summary>The document's text; a new one starts a new undo history, which Mono's box would keep.</summary>
    Public Overrides Property Text As String
        Get
            Return rt.Text
        End Get
        Set(v As String)
            rt.Text = v
            rt.ClearUndo()
        End Set
    End Property

    ''' <summary>Whether a link clicked in the document is to be opened (the code's LinkClicked handler asks).</summary>
    Public Property InternetLink As String = "No"

    ''' <summary>The document as RTF; the designer writes its line breaks as "¶".</summary>
    Public Property Rtf As String
        Get
            Return rt.Rtf
        End Get
        Set(v As String)
            rt.Rtf = v.Replace("¶", vbCrLf)
        End Set
    End Property

    ''' <summary>Links in the text are shown as links and raise LinkClicked.</summary>
    Public Property DetectUrls As String
        Get
            Return YesNo(rt.DetectUrls)
        End Get
        Set(v As String)
            rt.DetectUrls = DaOrNet(v)
        End Set
    End Property

    Public Property EnableAutoDragDrop As String
        Get
            Return YesNo(rt.EnableAutoDragDrop)
        End Get
        Set(v As String)
            rt.EnableAutoDragDrop = DaOrNet(v)
        End Set
    End Property

    Public Property ScrollBars As String
        Get
            Return rt.ScrollBars.ToString()
        End Get
        Set(v As String)
            rt.ScrollBars = ToEnum(Of RichTextBoxScrollBars)(v, "No", "None")
        End Set
    End Property

    Public Property ZoomFactor As Integer
        Get
            Return CInt(rt.ZoomFactor)
        End Get
        Set(v As Integer)
            rt.ZoomFactor = v
        End Set
    End Property

    ''' <summary>Loads an RTF file (a designer path: relative to the program's folder) with its formatting.</summary>
    Public Sub Openfile(path As String)
        rt.LoadFile(FullPath(path))
        rt.ClearUndo()
    End Sub

    ''' <summary>Writes the document to a file as RTF, with its formatting.</summary>
    Public Sub Savefile(path As String)
        rt.SaveFile(FullPath(path))
    End Sub

    ''' <summary>Brings back what Undo took; Mono's box does not draw it by itself.</summary>
    Public Sub Redo()
        rt.Redo()
        Redraw()
    End Sub

    ''' <summary>The colour of the selected text.</summary>
    Public Property SelectionColor As String
        Get
            Return FromColor(rt.SelectionColor)
        End Get
        Set(v As String)
            rt.SelectionColor = ToColor(v)
        End Set
    End Property

    ''' <summary>The highlight behind the selected text. Mono's box only keeps it: its document draws it.</summary>
    Public Property SelectionBackColor As String
        Get
            Return FromColor(rt.SelectionBackColor)
        End Get
        Set(v As String)
            rt.SelectionBackColor = ToColor(v)
            Dim first As Object = Inside(Document, "selection_start"), last As Object = Inside(Document, "selection_end")
            Invoke(Document, "FormatText", Inside(first, "line"), Inside(first, "pos") + 1, Inside(last, "line"), Inside(last, "pos") + 1,
                 Nothing, Color.Empty, ToColor(v), 2)
            Redraw()
        End Set
    End Property

    ''' <summary>The selection's font family; "" where the selection mixes fonts.</summary>
    Public Property SelectionFontFamily As String
        Get
            Return If(rt.SelectionFont Is Nothing, "", rt.SelectionFont.FontFamily.Name)
        End Get
        Set(v As String)
            rt.SelectionFont = New Font(v, SelectionFont.Size, SelectionFont.Style)
        End Set
    End Property

    ''' <summary>The selection's font size in points; "" where the selection mixes fonts.</summary>
    Public Property SelectionFontSize As String
        Get
            Return If(rt.SelectionFont Is Nothing, "", CStr(rt.SelectionFont.SizeInPoints))
        End Get
        Set(v As String)
            rt.SelectionFont = New Font(SelectionFont.FontFamily, CSng(ToDouble(v)), SelectionFont.Style)
        End Set
    End Property

    Public Property SelectionFontBold As String
        Get
            Return SelectionStyle(FontStyle.Bold)
        End Get
        Set(v As String)
            rt.SelectionFont = Styled(SelectionFont, FontStyle.Bold, v)
        End Set
    End Property

    Public Property SelectionFontItalic As String
        Get
            Return SelectionStyle(FontStyle.Italic)
        End Get
        Set(v As String)
            rt.SelectionFont = Styled(SelectionFont, FontStyle.Italic, v)
        End Set
    End Property

    Public Property SelectionFontUnderline As String
        Get
            Return SelectionStyle(FontStyle.Underline)
        End Get
        Set(v As String)
            rt.SelectionFont = Styled(SelectionFont, FontStyle.Underline, v)
        End Set
    End Property

    Public Property SelectionFontStrikeout As String
        Get
            Return SelectionStyle(FontStyle.Strikeout)
        End Get
        Set(v As String)
            rt.SelectionFont = Styled(SelectionFont, FontStyle.Strikeout, v)
        End Set
    End Property

    ''' <summary>The font of the selection, or of the document where the selection mixes fonts.</summary>
    Private ReadOnly Property SelectionFont As Font
        Get
            Return If(rt.SelectionFont, rt.Font)
        End Get
    End Property

    ''' <summary>"Yes" or "No"; "" where the selection mixes fonts.</summary>
    Private Function SelectionStyle(style As FontStyle) As String
        Return If(rt.SelectionFont Is Nothing, "", YesNo(rt.SelectionFont.Style.HasFlag(style)))
    End Function

    ''' <summary>The selected paragraphs' left indent in pixels. Mono's box has none: its document's lines do.</summary>
    Public Property SelectionIndent As String
        Get
            Return CStr(Inside(Invoke(Document, "ParagraphStart", Inside(Inside(Document, "selection_start"), "line")), "indent"))
        End Get
        Set(v As String)
            Dim line As Object = Invoke(Document, "ParagraphStart", Inside(Inside(Document, "selection_start"), "line"))
            Dim last As Object = Invoke(Document, "ParagraphEnd", Inside(Inside(Document, "selection_end"), "line"))
            Do
                line.GetType().GetProperty("Indent", Internal).SetValue(line, CInt(ToDouble(v)))
                If line Is last Then Exit Do
                line = Invoke(Document, "GetLine", Inside(line, "line_no") + 1)
            Loop
            Redraw()
        End Set
    End Property

    Private Const Internal As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>Mono's text and its layout behind the box (internal to its WinForms).</summary>
    Private ReadOnly Property Document As Object
        Get
            Return GetType(TextBoxBase).GetField("document", Internal).GetValue(rt)
        End Get
    End Property

    Friend Shared Function Inside(o As Object, field As String) As Object
        Return o.GetType().GetField(field, Internal).GetValue(o)
    End Function

    Friend Shared Function Invoke(o As Object, method As String, ParamArray args As Object()) As Object
        Return o.GetType().GetMethods(Internal).First(Function(m) m.Name = method AndAlso m.GetParameters().Length = args.Length).Invoke(o, args)
    End Function

    Private Sub Redraw()
        GetType(TextBoxBase).GetMethod("CalculateDocument", Internal).Invoke(rt, Nothing)
        rt.Invalidate()
    End Sub

    ''' <summary>The selected paragraphs' alignment: "On left", "Center", "On right".</summary>
    Public Property SelectionAlignment As String
        Get
            Return rt.SelectionAlignment.ToString()
        End Get
        Set(v As String)
            rt.SelectionAlignment = ToEnum(Of HorizontalAlignment)(v, "Onleft", "Left", "Onright", "Right")
        End Set
    End Property

    ''' <summary>
    ''' Opens a link with the desktop's program for it (xdg-open): Mono finds that program for a
    ''' link given to Process.Start but does not start it.
    ''' </summary>
    Public Sub GoInternetLink(link As String)
        Process.Start("xdg-open", """" & link & """")
    End Sub
End Class
