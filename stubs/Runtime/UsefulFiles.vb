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

    Public Function Getfilenamewithoutextension(path As String) As String
        Return IO.Path.GetFileNameWithoutExtension(path.Replace("\"c, "/"c))
    End Function

    ''' <summary>The folder that holds a file or folder; "" for a drive.</summary>
    Public Function Getparent(path As String) As String
        Return If(IO.Path.GetDirectoryName(FullPath(path)), "")
    End Function

    ''' <summary>The drives (on this machine the root, "/"), apart by ";".</summary>
    Public ReadOnly Property Getdrives As String
        Get
            Return String.Join(";", Environment.GetLogicalDrives())
        End Get
    End Property

    ''' <summary>The full paths of the folders in a folder, by name, apart by ";"; "" if there is no such folder.</summary>
    Public Function Getpaths(path As String) As String
        If Not IO.Directory.Exists(FullPath(path)) Then Return ""
        Return String.Join(";", IO.Directory.GetDirectories(FullPath(path)).OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase))
    End Function

    ''' <summary>The full paths of the files in a folder, by name, apart by ";"; "" if there is no such folder.</summary>
    Public Function Getfiles(path As String) As String
        If Not IO.Directory.Exists(FullPath(path)) Then Return ""
        Return String.Join(";", IO.Directory.GetFiles(FullPath(path)).OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase))
    End Function

    ''' <summary>The size of a file in bytes.</summary>
    Public Function Getfilesize(path As String) As Long
        Return New IO.FileInfo(FullPath(path)).Length
    End Function

    Public Function Existfile(path As String) As Boolean
        Return IO.File.Exists(FullPath(path))
    End Function

    Public Function Existpath(path As String) As Boolean
        Return IO.Directory.Exists(FullPath(path))
    End Function

    ''' <summary>Copies a file to another path, over a file of that name; a file copied onto itself stays as it is.</summary>
    Public Sub Copy(source As String, target As String)
        If IO.Path.GetFullPath(FullPath(source)) = IO.Path.GetFullPath(FullPath(target)) Then Return
        IO.File.Copy(FullPath(source), FullPath(target), True)
    End Sub

    Public Sub Delete(path As String)
        IO.File.Delete(FullPath(path))
    End Sub
End Class
