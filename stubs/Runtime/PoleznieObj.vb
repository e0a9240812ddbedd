' Stand-in for the builder's run-time library: the useful objects ("_Text", "_Files and paths",
' "_Show messange", ...), whose Props hold the functions the code calls.

Public Class PoleznieObj
    Inherits RunComponent
    Public ReadOnly Props As PoleznieProps

    Public Sub New(kind As String)
        Select Case kind
            Case "_Text" : Props = New UsefulText
            Case "_Advanced tools" : Props = New UsefulTools
            Case "_Files and paths" : Props = New UsefulFiles
            Case "_Show messange" : Props = New UsefulMessage
            Case "_System" : Props = New UsefulSystem
            Case Else : Props = New PoleznieProps
        End Select
    End Sub
End Class

Public Class PoleznieProps
    Public Property Name As String
End Class
