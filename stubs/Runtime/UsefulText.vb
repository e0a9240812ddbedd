' Stand-in for the builder's run-time library: the useful object "_Text", functions on text.
' Positions count from 1, as the designer shows them.

Public Class UsefulText
    Inherits PoleznieProps

    Public Function Charslength(text As String) As Integer
        Return Len(text)
    End Function

    ''' <summary>The character at a position: Chars("abc", 3) is "c".</summary>
    Public Function Chars(text As String, position As Integer) As String
        Return Mid(text, position, 1)
    End Function

    ''' <summary>The text without spaces at its start and end.</summary>
    Public Function Trimall(text As String) As String
        Return Trim(text)
    End Function

    ''' <summary>How many parts the separators cut the text into; an empty text has none.</summary>
    Public Function Splitcount(text As String, separator As String) As Integer
        If text = "" Then Return 0
        Return text.Split(New String() {separator}, StringSplitOptions.None).Length
    End Function

    ''' <summary>The length characters from start on: Substring("123", 1, 2) is "12".</summary>
    Public Function Substring(text As String, start As Double, length As Double) As String
        Return Mid(text, CInt(start), CInt(length))
    End Function

    ''' <summary>The index-th part (from 1) of the text cut at each separator; "" past the last.</summary>
    Public Function Split(text As String, separator As String, index As Integer) As String
        Dim parts As String() = If(text, "").Split(New String() {separator}, StringSplitOptions.None)
        If index < 1 OrElse index > parts.Length Then Return ""
        Return parts(index - 1)
    End Function
End Class
