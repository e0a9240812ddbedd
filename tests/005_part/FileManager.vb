Imports System.IO
Imports System.Reflection
Imports Xunit

' The file manager, driven through its window as Initial builds it, on folders and files that
' each test makes in a temporary folder of its own.
<TestCaseOrderer("InOrder", "Common")>
Public Class FileManager
    ' The desktop's xdg-open, which notes the file it is asked to open.
    Private Shared ReadOnly Opened As String = Ui.Opener()

    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>A new temporary folder holding these entries: "name/" a folder, any other name a file.</summary>
    Private Shared Function Folder(ParamArray entries As String()) As String
        Dim path As String = Directory.CreateDirectory(IO.Path.Combine(Ui.TempFolder(), Guid.NewGuid().ToString("N"))).FullName
        For Each entry As String In entries
            If entry.EndsWith("/") Then Directory.CreateDirectory(IO.Path.Combine(path, entry)) Else File.WriteAllText(IO.Path.Combine(path, entry), "x")
        Next
        Return path
    End Function

    Private Shared ReadOnly Property Table As runTl
        Get
            Return CType(Ui.Obj("Window1.Table1"), runTl)
        End Get
    End Property

    Private Shared ReadOnly Property Text1 As runT
        Get
            Return CType(Ui.Obj("Window1.Text1"), runT)
        End Get
    End Property

    ''' <summary>The rows the table shows, as "name | type | size".</summary>
    Private Shared Function Rows() As String()
        Return Ui.Run(Function() Table.Rows.Cast(Of DataGridViewRow)().Select(
            Function(r) String.Join(" | ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray())
    End Function

    Private Shared Function Percent() As String
        Return Ui.Run(Function() CType(Ui.Obj("Window1.LabelLoad"), runLb).Text)
    End Function

    ''' <summary>Types a path into Text1 and clicks Go.</summary>
    Private Shared Sub Go(path As String)
        Ui.Run(Sub()
                   Text1.Text = path
                   CType(Ui.Obj("Window1.ButtonGo"), runB).PerformClick()
               End Sub)
    End Sub

    Private Shared Sub Tool(name As String)
        Ui.Run(Sub() CType(Ui.Obj("Window1." & name), runMMs).PerformClick())
    End Sub

    Private Shared Sub SelectRows(ParamArray rows As Integer())
        Ui.Run(Sub()
                   Table.ClearSelection()
                   For Each row As Integer In rows
                       Table.Rows(row).Selected = True
                   Next
               End Sub)
    End Sub

    ''' <summary>Double-clicks the first cell of a row, as the user does: the row becomes the current one.</summary>
    Private Shared Sub DoubleClickRow(row As Integer)
        Table.CurrentCell = Table.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Table, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>Double-clicks a row; False if the program has not handled it within the bound (a message is open).</summary>
    Private Shared Function DoubleClick(row As Integer) As Boolean
        Dim done As Boolean
        Ui.Begin(Sub()
                     DoubleClickRow(row)
                     done = True
                 End Sub)
        Return Ui.WaitFor(Function() done, 5)
    End Function

    <Fact>
    Public Sub AtStartAndWithAnEmptyPathGoListsTheDrives()
        Assert.Equal({"/ | < Drive > | 0"}, Rows())
        Assert.Equal("100%", Percent())
        Go(Folder("a/"))
        Go("")
        Assert.Equal({"/ | < Drive > | 0"}, Rows())
    End Sub

    <Fact>
    Public Sub GoAndEnterListTheFoldersThenTheFilesWithExtensionAndSizeInKb()
        Dim path As String = Folder("b/", "a/", "d")
        File.WriteAllBytes(IO.Path.Combine(path, "c.txt"), New Byte(3071) {})
        Go(path)
        Assert.Equal({"a | < Folder > | 0", "b | < Folder > | 0", "c | .txt | 3 Кб", "d |  | 0 Кб"}, Rows())
        Assert.Equal("100%", Percent())
        Ui.Run(Sub() Text1.Text = IO.Path.Combine(path, "a"))
        Ui.KeyDown(Text1, Keys.A)
        Assert.Equal(4, Rows().Length)
        Ui.KeyDown(Text1, Keys.Enter)
        Assert.Empty(Rows())
    End Sub

    <Fact>
    Public Sub UpGoesToTheParentFolderThenToTheDrivesAndRefreshListsAgain()
        Dim path As String = Folder("sub/")
        Go(IO.Path.Combine(path, "sub"))
        Tool("ToolUp")
        Assert.Equal(path, Ui.Run(Function() Text1.Text))
        Assert.Equal({"sub | < Folder > | 0"}, Rows())
        File.WriteAllText(IO.Path.Combine(path, "new.txt"), "")
        Tool("ToolRefresh")
        Assert.Equal({"sub | < Folder > | 0", "new | .txt | 0 Кб"}, Rows())
        Go("/")
        Tool("ToolUp")
        Assert.Equal({"/ | < Drive > | 0"}, Rows())
    End Sub

    <Fact>
    Public Sub StopEndsAListingUnderWay()
        Dim path As String = Folder("a/", "b/", "c/", "d/", "e.txt")
        ' Stop waits in the queue; the listing lets it run after its first row.
        Ui.Run(Sub()
                   Table.BeginInvoke(Sub() Tool("ToolStop"))
                   Go(path)
               End Sub)
        Assert.Equal({"a | < Folder > | 0"}, Rows())
        Assert.Equal("25%", Percent())
    End Sub

    <Fact>
    Public Sub DoubleClickOpensAFolderRunsAFileAndReportsAPathThatIsGone()
        Dim path As String = Folder("v1.2/", "v1.2/inner.txt", "gone.txt")
        File.WriteAllText(IO.Path.Combine(path, "run.sh"), "#!/bin/sh" & vbLf & "echo ran > """ & path & "/ran""" & vbLf)
        Process.Start("chmod", "+x """ & IO.Path.Combine(path, "run.sh") & """").WaitForExit()
        Go(path)
        Assert.True(DoubleClick(0))
        Assert.Equal({"inner | .txt | 0 Кб"}, Rows())
        ' A file that is no program opens in its program.
        Assert.True(DoubleClick(0))
        Assert.True(Ui.WaitFor(Function() File.Exists(Opened) AndAlso File.ReadAllText(Opened) = IO.Path.Combine(path, "v1.2", "inner.txt") & vbLf))
        Tool("ToolUp")
        Assert.Equal("run | .sh | 0 Кб", Rows()(2))
        Assert.True(DoubleClick(2))
        Assert.True(Ui.WaitFor(Function() File.Exists(IO.Path.Combine(path, "ran"))))
        File.Delete(IO.Path.Combine(path, "gone.txt"))
        Ui.Begin(Sub() DoubleClickRow(1))
        Dim message As Form = Ui.Modal()
        Assert.Equal("File manadger", Ui.Run(Function() message.Text))
        Ui.Click(message, "OK")
        Assert.Equal(path, Ui.Run(Function() Text1.Text))
        ' The drive "/" opens, and a folder in it (Debian's empty /srv), which the code joins to
        ' "/" with "\".
        Go("")
        Assert.True(DoubleClick(0))
        Assert.True(DoubleClick(Array.IndexOf(Rows(), "srv | < Folder > | 0")))
        Assert.Equal("/\srv", Ui.Run(Function() Text1.Text))
    End Sub

    <Fact>
    Public Sub CopyOrCutThenPasteCopiesOrMovesTheSelectedFiles()
        Dim source As String = Folder("x.txt", "y.txt", "z.txt"), target As String = Folder()
        Go(target)
        Tool("ToolPaste")
        Assert.Empty(Rows())
        ' Copy x, cut y, then cut z but copy it before pasting: a paste after a copy only copies.
        For Each act As (tools As String(), row As Integer) In {({"ToolCopy"}, 0), ({"ToolCut"}, 1), ({"ToolCut", "ToolCopy"}, 1)}
            Go(source)
            SelectRows(act.row)
            Array.ForEach(act.tools, AddressOf Tool)
            Go(target)
            Tool("ToolPaste")
        Next
        Assert.Equal({"x | .txt | 0 Кб", "y | .txt | 0 Кб", "z | .txt | 0 Кб"}, Rows())
        Assert.Equal({"x.txt", "z.txt"}, Directory.GetFiles(source).Select(AddressOf Path.GetFileName).OrderBy(Function(f) f))
        ' Pasted into its own folder, z keeps its bytes.
        SelectRows(2)
        Tool("ToolCopy")
        Tool("ToolPaste")
        Assert.Equal("x", File.ReadAllText(Path.Combine(target, "z.txt")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedFiles()
        Dim path As String = Folder("p.txt", "q.txt", "r.txt")
        Go(path)
        SelectRows(0, 2)
        Tool("ToolDelete")
        Assert.Equal({"q | .txt | 0 Кб"}, Rows())
        Assert.Equal({IO.Path.Combine(path, "q.txt")}, Directory.GetFiles(path))
    End Sub

    <Fact>
    Public Sub ResizingTheWindowKeepsTheColumnsAtAHalfAQuarterAndAFifthOfTheTable()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), runF).Props.Width = 600)
        Assert.Equal({584, 292, 146, 117}, Ui.Run(Function() {Table.Width, Table.Columns(0).Width, Table.Columns(1).Width, Table.Columns(2).Width}))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
