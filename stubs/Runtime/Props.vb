' Stand-in for the builder's run-time library: the functions the code calls as Props.Name.
Public Module Props
    Public Function Square(x As Object) As Double
        Return ToDouble(x) * ToDouble(x)
    End Function
End Module
