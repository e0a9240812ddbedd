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

    ''' <summary>The name of the file at the end of a path or an address, such as "ProductEngLast.exe".</summary>
    Public Function Getfilename(path As String) As String
        Return IO.Path.GetFileName(path.Replace("\"c, "/"c))
    End Function

    ''' <summary>Moves a file to another path, over a file of that name (the save dialog asked first).</summary>
    Public Sub Move(source As String, target As String)
        If IO.File.Exists(FullPath(target)) Then IO.File.Delete(FullPath(target))
        IO.File.Move(FullPath(source), FullPath(target))
    End Sub

    ''' <summary>Opens the folder of a path (a file's folder, or the folder itself) with the desktop's xdg-open.</summary>
    Public Sub Opendirectory(path As String)
        Dim folder As String = FullPath(path)
        If Not IO.Directory.Exists(folder) Then folder = IO.Path.GetDirectoryName(folder)
        Process.Start("xdg-open", """" & folder & """")
    End Sub
End Class
