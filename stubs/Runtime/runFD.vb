' Stand-in for the builder's run-time library: a font dialog (runFD).

Public Class runFD
    Inherits RunComponent
    Public ReadOnly Props As New runFDProps
End Class

''' <summary>The Font values are the font the dialog starts with and the one chosen.</summary>
Public Class runFDProps
    Inherits DialogProps(Of System.Windows.Forms.FontDialog)

    Public Property FontFamily As String
        Get
            Return dialog.Font.FontFamily.Name
        End Get
        Set(v As String)
            If v <> "" Then dialog.Font = New Font(v, dialog.Font.Size, dialog.Font.Style)
        End Set
    End Property

    ''' <summary>The size in points.</summary>
    Public Property FontSize As String
        Get
            Return CStr(dialog.Font.SizeInPoints)
        End Get
        Set(v As String)
            If ToDouble(v) > 0 Then dialog.Font = New Font(dialog.Font.FontFamily, CSng(ToDouble(v)), dialog.Font.Style)
        End Set
    End Property

    Public Property FontBold As String
        Get
            Return YesNo(dialog.Font.Bold)
        End Get
        Set(v As String)
            dialog.Font = Styled(dialog.Font, FontStyle.Bold, v)
        End Set
    End Property

    Public Property FontItalic As String
        Get
            Return YesNo(dialog.Font.Italic)
        End Get
        Set(v As String)
            dialog.Font = Styled(dialog.Font, FontStyle.Italic, v)
        End Set
    End Property

    Public Property FontUnderline As String
        Get
            Return YesNo(dialog.Font.Underline)
        End Get
        Set(v As String)
            dialog.Font = Styled(dialog.Font, FontStyle.Underline, v)
        End Set
    End Property

    Public Property FontStrikeout As String
        Get
            Return YesNo(dialog.Font.Strikeout)
        End Get
        Set(v As String)
            dialog.Font = Styled(dialog.Font, FontStyle.Strikeout, v)
        End Set
    End Property
End Class
