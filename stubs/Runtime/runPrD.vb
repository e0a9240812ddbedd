' Stand-in for the builder's run-time library: the print dialog object (runPrD). It previews and
' prints pages of its own drawing (a title, an object of a form as the screen shows it, a table, a
' rich document's text) on the system's printers.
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
    ''' <summary>The table's row and the document's character that the next page starts with.</summary>
    Private row, chars As Integer
    ''' <summary>The pages drawn so far in this print.</summary>
    Private pageNumber As Integer
    ''' <summary>
    ''' The page's units to the inch. Mono places text in the device's units whatever PageUnit
    ''' says, so a page is drawn in those: points on a printer, hundredths of an inch in a preview.
    ''' </summary>
    Private ppi As Single
    ''' <summary>The printer and its settings (copies, range of pages), kept from one print to the next.</summary>
    Private ReadOnly settings As New PrinterSettings
    Private ReadOnly margins As New Margins

    Public Sub New(owner As runPrD)
        Me.owner = owner
    End Sub

    ''' <summary>The title printed above the rest.</summary>
    Public Property PrintText As String = ""
    ''' <summary>The table to print, by its name on the dialog's form or as "Form.Object".</summary>
    Public Property PrintTable As String = ""
    ''' <summary>The object to print with all it holds, as "Form.Object[Index]".</summary>
    Public Property PrintObject As String = ""
    Public Property TableOnCenter As String = "Yes"
    ''' <summary>The colour of the printed text and lines.</summary>
    Public Property DialogColor As String = "0; 0; 0;"
    Public Property FontFamily As String = "Microsoft Sans Serif"
    Public Property FontSize As Integer = 8
    Public Property FontBold As String
    Public Property FontItalic As String
    Public Property FontStrikeout As String
    Public Property FontUnderline As String
    ''' <summary>The rich document whose text is printed, by its name on the dialog's form or as "Form.Object".</summary>
    Public Property PrintDocument As String = ""
    ' Kept only: no program prints a picture.
    Public Property PrintPicture As String

    Public Property Copies As String
        Get
            Return CStr(settings.Copies)
        End Get
        Set(v As String)
            settings.Copies = CShort(ToDouble(v))
        End Set
    End Property

    ''' <summary>The first page printed when the user picks a range of pages.</summary>
    Public Property FromPage As String
        Get
            Return CStr(settings.FromPage)
        End Get
        Set(v As String)
            settings.FromPage = CInt(ToDouble(v))
        End Set
    End Property

    Public Property ToPage As String
        Get
            Return CStr(settings.ToPage)
        End Get
        Set(v As String)
            settings.ToPage = CInt(ToDouble(v))
        End Set
    End Property

    ' The page's margins, in hundredths of an inch.
    Public Property PaddingLeft As Integer
        Get
            Return margins.Left
        End Get
        Set(v As Integer)
            margins.Left = v
        End Set
    End Property

    Public Property PaddingRight As Integer
        Get
            Return margins.Right
        End Get
        Set(v As Integer)
            margins.Right = v
        End Set
    End Property

    Public Property PaddingTop As Integer
        Get
            Return margins.Top
        End Get
        Set(v As Integer)
            margins.Top = v
        End Set
    End Property

    Public Property PaddingBottom As Integer
        Get
            Return margins.Bottom
        End Get
        Set(v As Integer)
            margins.Bottom = v
        End Set
    End Property

    ''' <summary>Shows the pages as they will be printed.</summary>
    Public Sub ShowPrevDialog()
        Using d As New PrintPreviewDialog With {.Document = NewDocument()}
            d.ShowDialog()
        End Using
    End Sub

    ''' <summary>Lets the user choose a printer, then prints there.</summary>
    Public Sub ShowPrinDialog()
        Using d As New System.Windows.Forms.PrintDialog With {.Document = NewDocument(), .AllowSomePages = True}
            If d.ShowDialog() = DialogResult.OK Then d.Document.Print()
        End Using
    End Sub

    ''' <summary>Lets the user choose the printer, the copies and the pages that later prints use.</summary>
    Public Sub ShowSettingsDialog()
        Using d As New System.Windows.Forms.PrintDialog With {.PrinterSettings = settings, .AllowSomePages = True}
            d.ShowDialog()
        End Using
    End Sub

    ''' <summary>Prints Copies copies on the chosen printer without asking; none where Copies is 0.</summary>
    Public Sub Print()
        If settings.Copies > 0 Then NewDocument().Print()
    End Sub

    ''' <summary>A new document for each dialog: Mono's dialogs leave their print controller on it.</summary>
    Private Function NewDocument() As PrintDocument
        Dim d As New PrintDocument With {.PrinterSettings = settings}
        d.DefaultPageSettings.Margins = margins
        AddHandler d.BeginPrint, AddressOf BeginPrint
        AddHandler d.PrintPage, AddressOf PrintPage
        Return d
    End Function

    ''' <summary>
    ''' Starts from the first page. Of a range of pages, those before it are drawn where they are not
    ''' seen; a range that begins past the last page prints nothing.
    ''' </summary>
    Private Sub BeginPrint(sender As Object, e As PrintEventArgs)
        row = 0
        chars = 0
        pageNumber = 0
        ppi = If(CType(sender, PrintDocument).PrintController.IsPreview, 100, 72)
        If settings.PrintRange <> PrintRange.SomePages Then Return
        Dim p As PageSettings = CType(sender, PrintDocument).DefaultPageSettings
        Dim bounds As New Rectangle(p.Margins.Left, p.Margins.Top, p.Bounds.Width - p.Margins.Left - p.Margins.Right,
                                    p.Bounds.Height - p.Margins.Top - p.Margins.Bottom)
        Using unseen As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(unseen)
            Do While pageNumber + 1 < settings.FromPage
                pageNumber += 1
                If Not DrawPage(g, bounds) Then e.Cancel = True : Return
            Loop
        End Using
    End Sub

    ''' <summary>Prints the next page; of a range of pages, ToPage is the last.</summary>
    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        pageNumber += 1
        e.HasMorePages = DrawPage(e.Graphics, e.MarginBounds) AndAlso
            Not (settings.PrintRange = PrintRange.SomePages AndAlso pageNumber >= settings.ToPage)
    End Sub

    ''' <summary>Draws a page; True while more pages follow.</summary>
    Private Function DrawPage(g As Graphics, bounds As Rectangle) As Boolean
        g.PageUnit = If(ppi = 72, GraphicsUnit.Point, GraphicsUnit.Display)
        Dim k As Single = ppi / 100
        Dim page As New RectangleF(bounds.X * k, bounds.Y * k, bounds.Width * k, bounds.Height * k)
        Dim style As FontStyle = If(DaOrNet(FontBold), FontStyle.Bold, 0) Or If(DaOrNet(FontItalic), FontStyle.Italic, 0) Or
            If(DaOrNet(FontStrikeout), FontStyle.Strikeout, 0) Or If(DaOrNet(FontUnderline), FontStyle.Underline, 0)
        Using font As New Font(FontFamily, FontSize, style), brush As New SolidBrush(ToColor(DialogColor)), pen As New Pen(brush)
            Dim y As Single = page.Top
            If PrintText <> "" Then
                g.DrawString(PrintText, font, brush, page.Left, y)
                y += 2 * font.GetHeight(ppi)
            End If
            Dim shown As Control = TryCast(FromName(owner, PrintObject), Control)
            If shown IsNot Nothing Then
                DrawControl(shown, g, page.Left, y)
                y += shown.Height * ppi / 96 + font.GetHeight(ppi)
            End If
            Dim table As DataGridView = TryCast(FromName(owner, PrintTable), DataGridView)
            If table IsNot Nothing Then Return DrawTable(table, g, page, font, brush, pen, y)
            Dim document As RichTextBox = TryCast(FromName(owner, PrintDocument), RichTextBox)
            If document IsNot Nothing Then Return DrawText(document.Text, g, page, document.Font, brush, y)
        End Using
        Return False
    End Function

    ''' <summary>Draws a control and those it holds as the screen shows them, at x, y (the screen has 96 pixels to the inch).</summary>
    Private Sub DrawControl(c As Control, g As Graphics, x As Single, y As Single)
        If Not c.Visible Then Return
        Dim r As New RectangleF(x, y, c.Width * ppi / 96, c.Height * ppi / 96)
        Dim clip As Region = g.Clip
        g.IntersectClip(r)
        Using back As New SolidBrush(c.BackColor)
            g.FillRectangle(back, r)
        End Using
        Dim picture As PictureBox = TryCast(c, PictureBox)
        If picture IsNot Nothing AndAlso picture.Image IsNot Nothing Then g.DrawImage(picture.Image, ImageBounds(picture, r))
        If TypeOf c Is TextBox OrElse TypeOf c Is System.Windows.Forms.Label Then
            ' A text box's TextAlign is Left, Center or Right; a label's TopLeft, MiddleCenter, ...
            Dim align As String = CObj(c).TextAlign.ToString()
            Using fore As New SolidBrush(c.ForeColor), format As New StringFormat
                format.Alignment = If(align.EndsWith("Left"), StringAlignment.Near, If(align.EndsWith("Center"), StringAlignment.Center, StringAlignment.Far))
                format.LineAlignment = If(align.StartsWith("Middle"), StringAlignment.Center, If(align.StartsWith("Bottom"), StringAlignment.Far, StringAlignment.Near))
                If TypeOf c Is TextBox AndAlso Not CType(c, TextBox).Multiline Then format.FormatFlags = StringFormatFlags.NoWrap
                g.DrawString(c.Text, c.Font, fore, r, format)
            End Using
        End If
        ' The first control in Controls lies on top of the others, so it is drawn last.
        For i As Integer = c.Controls.Count - 1 To 0 Step -1
            Dim child As Control = c.Controls(i)
            DrawControl(child, g, x + child.Left * ppi / 96, y + child.Top * ppi / 96)
        Next
        g.Clip = clip
    End Sub

    ''' <summary>Where a picture box shows its picture within r: zoomed to fit, centred (SizeMode "zoom", the one the programs set).</summary>
    Private Shared Function ImageBounds(p As PictureBox, r As RectangleF) As RectangleF
        Dim scale As Single = Math.Min(r.Width / p.Image.Width, r.Height / p.Image.Height)
        Dim size As New SizeF(p.Image.Width * scale, p.Image.Height * scale)
        Return New RectangleF(r.X + (r.Width - size.Width) / 2, r.Y + (r.Height - size.Height) / 2, size.Width, size.Height)
    End Function

    ''' <summary>Draws the headers and the rows that fit from row on; True while rows are left over.</summary>
    Private Function DrawTable(t As DataGridView, g As Graphics, page As RectangleF, font As Font, brush As Brush, pen As Pen, y As Single) As Boolean
        Dim columns As List(Of DataGridViewColumn) = t.Columns.Cast(Of DataGridViewColumn)().Where(
            Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        ' The grid's widths are pixels, 96 to the inch.
        Dim widths As Single() = columns.Select(Function(c) c.Width * ppi / 96).ToArray()
        Dim x As Single = page.Left
        If DaOrNet(TableOnCenter) Then x += (page.Width - widths.Sum()) / 2
        Dim h As Single = font.GetHeight(ppi) + 4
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

    ''' <summary>Draws the text below y from chars on, line by line, wrapped to the page; True while text is left over.</summary>
    Private Function DrawText(text As String, g As Graphics, page As RectangleF, font As Font, brush As Brush, y As Single) As Boolean
        Dim h As Single = font.GetHeight(ppi)
        Do While chars < text.Length AndAlso y + h <= page.Bottom
            Dim line As String = text.Substring(chars).Split(ChrW(10))(0)
            Dim fitted, lines As Integer
            g.MeasureString(line, font, New SizeF(page.Width, h), StringFormat.GenericDefault, fitted, lines)
            g.DrawString(line.Substring(0, fitted), font, brush, page.Left, y)
            chars += fitted + If(fitted = line.Length, 1, 0)
            y += h
        Loop
        Return chars < text.Length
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
