' Stand-in for the licence server that activates a program for a user's id (007's trial object
' asks it): it always refuses.
Friend Module LicenceServer
    Public Function Activates(iduser As String) As Boolean
        Return False
    End Function
End Module
