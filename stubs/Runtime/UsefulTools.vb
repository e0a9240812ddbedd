' Stand-in for the builder's run-time library: the useful object "_Advanced tools", whose
' runAlgoritm2 runs one statement of the builder's statement language.
Imports System.Globalization

Public Class UsefulTools
    Inherits PoleznieProps
    Private s As String
    Private p As Integer

    ''' <summary>
    ''' Runs "Form.Object.Property = value". The value joins with &amp; texts in double quotes and
    ''' sums of numbers (+ - * / with a decimal point, parentheses, Radical(x)); the arithmetic binds
    ''' tighter than &amp;. A malformed statement sets nothing: a message tells what is wrong.
    ''' </summary>
    Public Sub runAlgoritm2(statement As String)
        s = statement
        Try
            Dim eq As Integer = s.IndexOf("="c)
            Dim target As String = If(eq < 0, "", Trim(s.Substring(0, eq)))
            Dim dot As Integer = target.LastIndexOf("."c)
            If dot < 0 Then Fail("An assignment Object.Property = value is expected.")
            p = eq + 1
            Dim value As Object = Concatenation()
            If Not Take(Chr(0)) Then Fail("Unexpected """ & s(p) & """ at position " & p + 1 & ".")
            Dim o As Object = RunProj.GetObjFromUniqName(target.Substring(0, dot))
            If o Is Nothing Then Fail("There is no object " & target.Substring(0, dot) & ".")
            CallByName(o.Props, target.Substring(dot + 1), CallType.Let, Text(value))
        Catch ex As FormatException
            MessageBox.Show(ex.Message & vbCrLf & statement, "Error in the algorithm", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function Concatenation() As Object
        Dim v As Object = Sum()
        While Take("&"c)
            v = Text(v) & Text(Sum())
        End While
        Return v
    End Function

    Private Function Sum() As Object
        Dim v As Object = Product()
        Do
            If Take("+"c) Then
                v = Number(v) + Number(Product())
            ElseIf Take("-"c) Then
                v = Number(v) - Number(Product())
            Else
                Return v
            End If
        Loop
    End Function

    Private Function Product() As Object
        Dim v As Object = Factor()
        Do
            If Take("*"c) Then
                v = Number(v) * Number(Factor())
            ElseIf Take("/"c) Then
                v = Number(v) / Number(Factor())
            Else
                Return v
            End If
        Loop
    End Function

    ''' <summary>A number, a text, a value in parentheses, a negated value or Radical(x).</summary>
    Private Function Factor() As Object
        If Take("-"c) Then Return -Number(Factor())
        If Take("("c) Then Return Closed(Concatenation())
        If Take(""""c) Then
            Dim close As Integer = s.IndexOf(""""c, p)
            If close < 0 Then Fail("A text has no closing "".")
            Dim t As String = s.Substring(p, close - p)
            p = close + 1
            Return t
        End If
        Dim start As Integer = p
        While p < s.Length AndAlso (Char.IsDigit(s(p)) OrElse s(p) = "."c)
            p += 1
        End While
        If p > start Then
            Dim d As Double
            If Not Double.TryParse(s.Substring(start, p - start), NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, d) Then
                Fail("Wrong number " & s.Substring(start, p - start) & ".")
            End If
            Return d
        End If
        While p < s.Length AndAlso Char.IsLetter(s(p))
            p += 1
        End While
        Dim name As String = s.Substring(start, p - start)
        If name = "" Then Fail("A value is expected at position " & p + 1 & ".")
        If Not String.Equals(name, "Radical", StringComparison.OrdinalIgnoreCase) Then Fail("Unknown function " & name & ".")
        If Not Take("("c) Then Fail("""("" is expected after " & name & ".")
        Return Math.Sqrt(Number(Closed(Concatenation())))
    End Function

    Private Function Closed(v As Object) As Object
        If Not Take(")"c) Then Fail(""")"" is expected at position " & p + 1 & ".")
        Return v
    End Function

    ''' <summary>Skips spaces and takes the character c if it comes next; Chr(0) takes the end.</summary>
    Private Function Take(c As Char) As Boolean
        While p < s.Length AndAlso s(p) = " "c
            p += 1
        End While
        If c = Chr(0) Then Return p = s.Length
        If p >= s.Length OrElse s(p) <> c Then Return False
        p += 1
        Return True
    End Function

    Private Function Number(v As Object) As Double
        If TypeOf v IsNot Double Then Fail("A number is expected, not the text """ & CStr(v) & """.")
        Return CDbl(v)
    End Function

    Private Shared Function Text(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString(CultureInfo.InvariantCulture)
        Return CStr(v)
    End Function

    Private Shared Sub Fail(message As String)
        Throw New FormatException(message)
    End Sub
End Class
