' Stand-in for the builder's run-time library: the print dialog object (runPrD). It previews and
' prints a page of its own drawing (a title, a table of its form) on the system's printers.
Imports System.Drawing.Printing

Public Class runPrD
    Inherits RunComponent
    Public ReadOnly Props As runPrDProps

    Public Sub New()
        Props = New runPrDProps(Me)
    End Sub
End Class

Public Class runPrDProps
    Inherits ComponentProps
    Private ReadOnly owner As runPrD
    ''' <summary>The table's row that the next page starts with.</summary>
    Private row As Integer

    Public Sub New(owner As runPrD)
        Me.owner = owner
    End Sub

    ''' <summary>The title printed above the rest.</summary>
    Public Property PrintText As String = ""
    ''' <summary>The table to print, by its name on the dialog's form or as "Form.Object".</summary>
    Public Property PrintTable As String = ""
    Public Property TableOnCenter As String = "Yes"
    ''' <summary>The colour of the printed text and lines.</summary>
    Public Property DialogColor As String = "0; 0; 0;"
    Public Property FontFamily As String = "Microsoft Sans Serif"
    Public Property FontSize As Integer = 8
    Public Property FontBold As String
    Public Property FontItalic As String
    Public Property FontStrikeout As String
    Public Property FontUnderline As String
    ' Kept only: this program prints neither a document nor a picture.
    Public Property PrintDocument As String
    Public Property PrintPicture As String

    ''' <summary>Shows the pages as they will be printed.</summary>
    Public Sub ShowPrevDialog()
        Using d As New PrintPreviewDialog With {.Document = NewDocument()}
            d.ShowDialog()
        End Using
    End Sub

    ''' <summary>Lets the user choose a printer, then prints there.</summary>
    Public Sub ShowPrinDialog()
        Using d As New System.Windows.Forms.PrintDialog With {.Document = NewDocument()}
            If d.ShowDialog() = DialogResult.OK Then d.Document.Print()
        End Using
    End Sub

    ''' <summary>A new document for each dialog: Mono's dialogs leave their print controller on it.</summary>
    Private Function NewDocument() As PrintDocument
        Dim d As New PrintDocument
        AddHandler d.BeginPrint, Sub() row = 0
        AddHandler d.PrintPage, AddressOf PrintPage
        Return d
    End Function

    ''' <summary>Draws a page in points, the one unit in which Mono prints text where it is drawn.</summary>
    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim page As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim style As FontStyle = If(DaOrNet(FontBold), FontStyle.Bold, 0) Or If(DaOrNet(FontItalic), FontStyle.Italic, 0) Or
            If(DaOrNet(FontStrikeout), FontStyle.Strikeout, 0) Or If(DaOrNet(FontUnderline), FontStyle.Underline, 0)
        Using font As New Font(FontFamily, FontSize, style), brush As New SolidBrush(ToColor(DialogColor)), pen As New Pen(brush)
            Dim y As Single = page.Top
            If PrintText <> "" Then
                e.Graphics.DrawString(PrintText, font, brush, page.Left, y)
                y += 2 * font.GetHeight(72)
            End If
            Dim table As DataGridView = TryCast(FromName(owner, PrintTable), DataGridView)
            If table IsNot Nothing Then e.HasMorePages = DrawTable(table, e.Graphics, page, font, brush, pen, y)
        End Using
    End Sub

    ''' <summary>Draws the headers and the rows that fit from row on; True while rows are left over.</summary>
    Private Function DrawTable(t As DataGridView, g As Graphics, page As RectangleF, font As Font, brush As Brush, pen As Pen, y As Single) As Boolean
        Dim columns As List(Of DataGridViewColumn) = t.Columns.Cast(Of DataGridViewColumn)().Where(
            Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        ' The grid's widths are pixels, 96 to the inch.
        Dim widths As Single() = columns.Select(Function(c) c.Width * 0.75F).ToArray()
        Dim x As Single = page.Left
        If DaOrNet(TableOnCenter) Then x += (page.Width - widths.Sum()) / 2
        Dim h As Single = font.GetHeight(72) + 4
        DrawRow(columns.Select(Function(c) c.HeaderText).ToArray(), widths, g, font, brush, pen, x, y, h)
        For row = row To t.RowCount - 1
            If t.Rows(row).IsNewRow Then Continue For
            y += h
            If y + h > page.Bottom Then Return True
            Dim cells As DataGridViewCellCollection = t.Rows(row).Cells
            DrawRow(columns.Select(Function(c) CStr(cells(c.Index).FormattedValue)).ToArray(), widths, g, font, brush, pen, x, y, h)
        Next
        Return False
    End Function

    Private Shared Sub DrawRow(texts As String(), widths As Single(), g As Graphics, font As Font, brush As Brush, pen As Pen,
                               x As Single, y As Single, h As Single)
        For i As Integer = 0 To widths.Length - 1
            g.DrawRectangle(pen, x, y, widths(i), h)
            g.DrawString(texts(i), font, brush, New RectangleF(x + 2, y + 2, widths(i) - 4, h - 2))
            x += widths(i)
        Next
    End Sub
End Class
