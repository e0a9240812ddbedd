Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Threading
Imports Xunit

' The postcard printer, driven through its window as Initial builds it. Prints land as PDFs in
' ~/PDF (stubs/printer.sh); each test types its own words on the card to find its prints there.
<TestCaseOrderer("InOrder", "Common")>
Public Class Postcard
    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function Field(name As String) As Object
        Return Ui.Obj("Window1." & name)
    End Function

    Private Shared Sub Type(name As String, text As String)
        Ui.Run(Sub() Field(name).Props.Text = text)
    End Sub

    Private Shared Sub ClickButton(name As String)
        Ui.Run(Sub() CType(Field(name), runB).PerformClick())
    End Sub

    ''' <summary>A control of a window and everything in it.</summary>
    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return {c}.Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf All))
    End Function

    <Fact>
    Public Sub TheWishesTakeEveryKeyAndCopiesOnlyDigits()
        For Each box As String In {"TextWish", "TextWishes"}
            Assert.False(Ui.Press(CType(Field(box), Control), "a"c))
            Assert.False(Ui.Press(CType(Field(box), Control), "!"c))
        Next
        Dim copies As Control = CType(Field("TextCopies"), Control)
        Assert.True(Ui.Press(copies, "a"c))
        Assert.True(Ui.Press(copies, "-"c))
        Assert.False(Ui.Press(copies, "7"c))
        Assert.False(Ui.Press(copies, ChrW(8)))
    End Sub

    ''' <summary>The preview's page, drawn again as the dialog draws it.</summary>
    Private Shared Function PreviewPage() As Bitmap
        Ui.Begin(Sub() ClickButton("ButtonPreview"))
        Dim preview As PrintPreviewDialog = TryCast(Ui.Modal(), PrintPreviewDialog)
        Assert.NotNull(preview)
        Return Ui.Run(Function()
                          Dim controller As New PreviewPrintController
                          preview.Document.PrintController = controller
                          preview.Document.Print()
                          preview.Close()
                          Return CType(Assert.Single(controller.GetPreviewPageInfo()).Image, Bitmap)
                      End Function)
    End Function

    Private Shared Function HasRed(page As Bitmap) As Boolean
        For y As Integer = 0 To page.Height - 1 Step 2
            For x As Integer = 0 To page.Width - 1 Step 2
                Dim c As Color = page.GetPixel(x, y)
                If c.R > 200 AndAlso c.G < 90 AndAlso c.B < 90 Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub PreviewShowsTheWishHeadingAsTyped()
        Type("TextWish", "Many happy returns!")
        Assert.True(HasRed(PreviewPage()))
        Type("TextWish", "")
        Assert.False(HasRed(PreviewPage()))
    End Sub

    Private Shared Function PdfText(file As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>The pages of the PDFs printed since then whose text holds words; waits for one.</summary>
    Private Shared Function PrintedPages(words As String, since As Date) As String()
        Dim until As Date = Now.AddSeconds(60)
        Do
            If Directory.Exists(PdfFolder) Then
                Dim found As String() = Directory.GetFiles(PdfFolder, "*.pdf").Where(Function(f) File.GetLastWriteTimeUtc(f) > since).
                    Select(AddressOf PdfText).Where(Function(t) t.Contains(words)).ToArray()
                If found.Any() OrElse Now > until Then Return found.SelectMany(Function(t) t.Split(ChrW(12)).Where(Function(p) p.Trim() <> "")).ToArray()
            End If
            Thread.Sleep(500)
        Loop
    End Function

    <Fact>
    Public Sub PrintMakesAPageOfThePostcardForEachCopy()
        Dim words As String = "Wishes " & Now.Ticks.ToString()
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Type("TextWish", "Dear Ann")
        Type("TextWishes", words)
        Type("TextCopies", "3")
        ClickButton("ButtonPrint")
        Dim pages As String() = PrintedPages(words, since)
        Assert.Equal(3, pages.Length)
        Assert.All(pages, Sub(p)
                              Assert.Contains(words, p)
                              Assert.Contains("Dear Ann", p)
                              Assert.Contains("Wish", p.Replace(words, ""))
                          End Sub)
    End Sub

    ''' <summary>Opens Print settings, lets the test act on the dialog, then clicks OK.</summary>
    Private Shared Sub Settings(choose As Action(Of Form))
        Ui.Begin(Sub() ClickButton("ButtonPringSettings"))
        Dim dialog As Form = Ui.Modal()
        Ui.Run(Sub() choose(dialog))
        Ui.Click(dialog, "OK")
    End Sub

    <Fact>
    Public Sub PrintSettingsAreKeptAndNothingIsPrintedOutsideTheirPagesOrWithNoCopies()
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Dim marker As String = Now.Ticks.ToString()
        Settings(Sub(d)
                     All(d).OfType(Of RadioButton)().Single(Function(r) r.Text = "Pa&ges").Checked = True
                     Dim range As TextBox() = All(d).OfType(Of TextBox)().Where(Function(t) TypeOf t.Parent Is GroupBox).ToArray()
                     range(0).Text = "2"
                     range(1).Text = "2"
                 End Sub)
        Type("TextCopies", "1")
        Type("TextWishes", "Range " & marker)
        ClickButton("ButtonPrint")
        Dim keptFrom As String = Nothing
        Settings(Sub(d)
                     keptFrom = All(d).OfType(Of TextBox)().First(Function(t) TypeOf t.Parent Is GroupBox).Text
                     All(d).OfType(Of RadioButton)().Single(Function(r) r.Text = "&All").Checked = True
                 End Sub)
        Assert.Equal("2", keptFrom)
        Type("TextCopies", "0")
        Type("TextWishes", "None " & marker)
        ClickButton("ButtonPrint")
        Type("TextCopies", "1")
        Type("TextWishes", "One " & marker)
        ClickButton("ButtonPrint")
        Assert.Equal({"One " & marker}, PrintedPages(marker, since).Select(Function(p) p.Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.Contains(marker)).Trim()))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
