' Stand-in for the builder's run-time library: the functions the code calls as Props.Name.
Public Module Props
    Private ReadOnly Numbers As New Random

    Public Function Square(x As Object) As Double
        Return ToDouble(x) * ToDouble(x)
    End Function

    ''' <summary>A whole number from 1 to the given maximum, as a die gives.</summary>
    Public Function RandomNumber(maximum As Object) As Integer
        Return Numbers.Next(1, CInt(ToDouble(maximum)) + 1)
    End Function

    ''' <summary>The nearest whole number; a half goes to the even one, as Math.Round does.</summary>
    Public Function Round(x As Object) As Double
        Return Math.Round(ToDouble(x))
    End Function
End Module
