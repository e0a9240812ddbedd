' Stand-in for the builder's run-time library: the useful object "_Files and paths", files and
' paths of the machine.

Public Class UsefulFiles
    Inherits PoleznieProps

    ''' <summary>The extension of a file name with its dot, such as ".txt"; "" if it has none.</summary>
    Public Function Getextension(path As String) As String
        Return IO.Path.GetExtension(path)
    End Function

    ''' <summary>The text of a file in an encoding ("default" is the system's); "" if there is no such file.</summary>
    Public Function Openfile(path As String, encoding As String) As String
        Dim file As String = FullPath(path)
        If Not IO.File.Exists(file) Then Return ""
        Return IO.File.ReadAllText(file, If(UCase(encoding) = "DEFAULT", Text.Encoding.Default, Text.Encoding.GetEncoding(encoding)))
    End Function
End Class
