Imports System.IO
Imports Xunit

' The grid over table Foods of "Data base.mdb", driven through its window as Initial builds it.
' Tests that change the database put the shipped file back.
<TestCaseOrderer("InOrder", "Common")>
Public Class FoodsTable
    ''' <summary>
    ''' Shipped holds the database as it was before any test ran. It is read once, so tests that
    ''' delete or change the file can write it back in their Finally blocks.
    ''' </summary>
    Private Shared ReadOnly Database As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data base.mdb")
    Private Shared ReadOnly Shipped As String = File.ReadAllText(Database)

    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared ReadOnly Property Table As DataGridView
        Get
            Return CType(Ui.Obj("Window1.Table1"), DataGridView)
        End Get
    End Property

    Private Shared Sub ClickButton(button As String)
        CType(Ui.Obj("Window1." & button), runB).PerformClick()
    End Sub

    ''' <summary>The Name column of the rows the grid shows.</summary>
    Private Shared Function Names() As String()
        ' Skips the grid's empty new row. Column 1 holds the name, and column 0 the ID that
        ' SaveKeepsTheRowsEditedAddedAndDeleted reads.
        Return Ui.Run(Function() Table.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
    End Function

    <Fact>
    Public Sub TheWindowOpensWithTheFoodsRows()
        Assert.Equal({"Bread", "Apple", "Cheese", "Rice"}, Names())
        Assert.Equal({30, 250}, Ui.Run(Function() {Table.Columns(0).Width, Table.Columns(1).Width}))
    End Sub

    <Fact>
    Public Sub OpenReadsTheTableAgainWithoutTheEditsNotSaved()
        ' The edit exists only in the grid, so Open, which reads the file again, shows Bread
        ' again.
        Ui.Run(Sub() Table.Rows(0).Cells(1).Value = "Toast")
        Ui.Run(Sub() ClickButton("ButtonOpen"))
        Assert.Equal("Bread", Names()(0))
    End Sub

    <Fact>
    Public Sub SaveKeepsTheRowsEditedAddedAndDeleted()
        Try
            Ui.Run(Sub()
                       Table.Rows(0).Cells(1).Value = "Toast"
                       ' Row 1 (Apple) is made current so that the Delete key removes it.
                       Table.CurrentCell = Table.Rows(1).Cells(1)
                   End Sub)
            Ui.KeyDown(Table, Keys.Delete)
            Ui.Run(Sub()
                       ' Typing into the new row's editor adds Egg. After Save it is the fourth
                       ' row and should carry ID 5.
                       Table.CurrentCell = Table.Rows(Table.NewRowIndex).Cells(1)
                       Table.BeginEdit(True)
                       Table.EditingControl.Text = "Egg"
                   End Sub)
            Ui.Run(Sub() ClickButton("ButtonSave"))
            Assert.Equal("5", Ui.Run(Function() CStr(Table.Rows(3).Cells(0).Value)))
            Ui.Run(Sub() ClickButton("ButtonOpen"))
            Assert.Equal({"Toast", "Cheese", "Rice", "Egg"}, Names())
        Finally
            ' Restores the shipped file and reopens it, so later tests see the original four rows.
            File.WriteAllText(Database, Shipped)
            Ui.Run(Sub() ClickButton("ButtonOpen"))
        End Try
    End Sub

    ''' <summary>Clicks Open and answers the message it shows; False if it showed none.</summary>
    Private Shared Function OpenReports() As Boolean
        ' Begin, not Run: the click does not return until its message is answered, and Ui.Modal
        ' finds that message.
        Ui.Begin(Sub() ClickButton("ButtonOpen"))
        Dim message As Form = Ui.Modal()
        If message Is Nothing Then Return False
        Ui.Click(message, "OK")
        Return True
    End Function

    <Fact>
    Public Sub OpenReportsAMissingFileOrTableAndKeepsTheRowsShown()
        Try
            ' First the file is deleted, then written back with Foods renamed to Drinks. Each case
            ' must raise a message, and the grid must keep its four rows.
            File.Delete(Database)
            Assert.True(OpenReports())
            File.WriteAllText(Database, Shipped.Replace("Foods", "Drinks"))
            Assert.True(OpenReports())
            Assert.Equal(4, Names().Length)
        Finally
            File.WriteAllText(Database, Shipped)
        End Try
    End Sub

    <Fact>
    Public Sub PreviewShowsAPageOfTheTitleAndTheTable()
        Dim page As Drawing.Bitmap = Assert.Single(Printing.PreviewPages(Sub() ClickButton("ButtonPreveiw")))
        ' A pixel counts as ink when its red part is below 128.
        Dim ink As Func(Of Integer, Integer, Boolean) = Function(x, y) page.GetPixel(x, y).R < 128
        ' The table's top line is the first long line; the header "ID" stands in its first cell.
        Dim top As Integer = Enumerable.Range(0, page.Height).First(Function(y) Enumerable.Range(0, page.Width).Count(Function(x) ink(x, y)) > 100)
        ' Left is the first ink on the top line. The header's ink is then looked for in a 15 by 10
        ' box just inside that corner.
        Dim left As Integer = Enumerable.Range(0, page.Width).First(Function(x) ink(x, top))
        Assert.True(Enumerable.Range(left + 3, 15).Any(Function(x) Enumerable.Range(top + 3, 10).Any(Function(y) ink(x, y))))
    End Sub

    <Fact>
    Public Sub PrintMakesAPdfOfTheTitleAndTheTable()
        ' One second before the click, so the PDF made by this Print falls within the window that
        ' Printed searches.
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Ui.Begin(Sub() ClickButton("ButtonPrint"))
        Ui.Click(Ui.Modal(), "OK")
        Dim printed As String = Printing.Printed("Print Table1", since).FirstOrDefault()
        Assert.NotNull(printed)
        Assert.Contains("Cheese", printed)
        ' Both the name Cheese and the text 402 must appear in the printed PDF.
        Assert.Contains("402", printed)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        ' This is the last test, because closing the window is expected to end the program.
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
