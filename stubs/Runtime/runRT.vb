' Stand-in for the builder's run-time library: a rich document (runRT), a RichTextBox.

Public Class runRT
    Inherits RichTextBox
    Public MyObj As Object
    Public ReadOnly Props As runRTProps
    Public Event Created As MyEvents.CreatedEventHandler

    Public Sub New()
        Props = New runRTProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

Public Class runRTProps
    Inherits TextBoxBaseProps
    Private ReadOnly rt As RichTextBox

    Public Sub New(rt As RichTextBox)
        MyBase.New(rt)
        Me.rt = rt
    End Sub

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
    End Sub

    ''' <summary>
    ''' Opens a link with the desktop's program for it (xdg-open): Mono finds that program for a
    ''' link given to Process.Start but does not start it.
    ''' </summary>
    Public Sub GoInternetLink(link As String)
        Process.Start("xdg-open", """" & link & """")
    End Sub
End Class
