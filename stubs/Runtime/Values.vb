' Stand-in for the builder's run-time library: how the designer's text values ("Yes", "r; g; b;",
' "Left_top", "Nothing", ...) become the values of WinForms controls, and back.
Imports System.IO

Friend Module Values
    Public Function YesNo(b As Boolean) As String
        Return If(b, "Yes", "No")
    End Function

    ''' <summary>The font with a style added ("Yes") or taken away.</summary>
    Public Function Styled(f As Font, style As FontStyle, v As String) As Font
        Return New Font(f, If(DaOrNet(v), f.Style Or style, f.Style And Not style))
    End Function

    ''' <summary>A colour from "r; g; b;" or a colour's name; Color.Empty for "Nothing" and "Sys".</summary>
    Public Function ToColor(s As String) As Color
        Dim parts As String() = s.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length >= 3 Then Return Color.FromArgb(CInt(parts(0)), CInt(parts(1)), CInt(parts(2)))
        Dim known As KnownColor
        If [Enum].TryParse(s.Replace("System", "Control"), True, known) Then Return Color.FromKnownColor(known)
        Return Color.Empty
    End Function

    Public Function FromColor(c As Color) As String
        If c.IsNamedColor Then Return c.Name
        Return c.R & "; " & c.G & "; " & c.B & ";"
    End Function

    ''' <summary>An enumeration's value from the designer's words ("Center screen", "3d", "Nothing").</summary>
    Public Function ToEnum(Of T As Structure)(s As String, ParamArray aliases As String()) As T
        Dim word As String = s.Replace(" ", "").Replace("_", "")
        For i As Integer = 0 To aliases.Length - 2 Step 2
            If String.Equals(word, aliases(i), StringComparison.OrdinalIgnoreCase) Then word = aliases(i + 1)
        Next
        If String.Equals(word, "Nothing", StringComparison.OrdinalIgnoreCase) Then word = "None"
        Dim value As T
        [Enum].TryParse(word, True, value)
        Return value
    End Function

    ''' <summary>Anchor from words such as "Left_top" or "Right_letf_top_bottom".</summary>
    Public Function ToAnchor(s As String) As AnchorStyles
        Dim a As AnchorStyles = AnchorStyles.None
        Dim w As String = LCase(s)
        If w.Contains("left") OrElse w.Contains("letf") Then a = a Or AnchorStyles.Left
        If w.Contains("right") Then a = a Or AnchorStyles.Right
        If w.Contains("top") Then a = a Or AnchorStyles.Top
        If w.Contains("bottom") Then a = a Or AnchorStyles.Bottom
        Return a
    End Function

    ''' <summary>
    ''' The full path of a file the designer names relative to the program's folder. Backslashes,
    ''' and separators doubled (a folder joined to "/" with "\"), read as one separator, as on Windows.
    ''' </summary>
    Public Function FullPath(s As String) As String
        s = Text.RegularExpressions.Regex.Replace(s, "[\\/]+", Path.DirectorySeparatorChar.ToString())
        If Path.IsPathRooted(s) Then Return s
        Return Path.Combine(RunProj.pPath, s)
    End Function

    ''' <summary>An object named as text in Props: "Form.Object", or "Object" on the owner's form.</summary>
    Public Function FromName(owner As Object, name As String) As Object
        If Not name.Contains(".") Then name = owner.MyObj.MyForm.obj.Props.Name & "." & name
        Return RunProj.GetObjFromUniqName(name)
    End Function

    ''' <summary>A picture from a file; a blank placeholder where the file is missing.</summary>
    Public Function LoadImage(s As String) As Image
        If s = "" OrElse UCase(s) = "NOTHING" Then Return Nothing
        Dim file As String = FullPath(s)
        If IO.File.Exists(file) Then Return Image.FromFile(file)
        Return New Bitmap(16, 16)
    End Function

    ''' <summary>
    ''' Opens a file dialog in a folder that exists: its own, the given file's, else the current
    ''' one. Mono's dialog otherwise falls back to a desktop folder, which a machine may lack, and
    ''' stops at an error there.
    ''' </summary>
    Public Sub StartIn(d As FileDialog)
        If d.InitialDirectory <> "" AndAlso IO.Directory.Exists(d.InitialDirectory) Then Return
        Dim folder As String = If(d.FileName = "", "", Path.GetDirectoryName(d.FileName))
        d.InitialDirectory = If(folder <> "" AndAlso IO.Directory.Exists(folder), folder, Environment.CurrentDirectory)
    End Sub
End Module
