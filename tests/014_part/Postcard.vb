Imports System.Drawing
Imports Xunit

' The postcard printer, driven through its window as Initial builds it. Prints land as PDFs in
' ~/PDF (stubs/printer.sh); each test types its own words on the card to find its prints there.
<TestCaseOrderer("InOrder", "Common")>
Public Class Postcard
    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function Field(name As String) As Object
        ' Each field is found by its unique name under the main window.
        Return Ui.Obj("Window1." & name)
    End Function

    Private Shared Sub Type(name As String, text As String)
        Ui.Run(Sub() Field(name).Props.Text = text)
    End Sub

    Private Shared Sub ClickButton(name As String)
        Ui.Run(Sub() CType(Field(name), runB).PerformClick())
    End Sub

    <Fact>
    Public Sub TheWishesTakeEveryKeyAndCopiesOnlyDigits()
        For Each box As String In {"TextWish", "TextWishes"}
            ' A False result means the key was accepted: both wish boxes take letters.
            Assert.False(Ui.Press(CType(Field(box), Control), "a"c))
        Next
        Dim copies As Control = CType(Field("TextCopies"), Control)
        ' The copies box refuses a letter but takes digits and Backspace, so a number can still be
        ' edited.
        Assert.True(Ui.Press(copies, "a"c))
        Assert.False(Ui.Press(copies, "7"c))
        Assert.False(Ui.Press(copies, ControlChars.Back))
    End Sub

    ''' <summary>The preview's page.</summary>
    Private Shared Function PreviewPage() As Bitmap
        ' PreviewPages returns Nothing if no preview opened. Assert.Single fails on that, and also
        ' on more than one page.
        Return Assert.Single(Printing.PreviewPages(Sub() ClickButton("ButtonPreview")))
    End Function

    Private Shared Function HasRed(page As Bitmap) As Boolean
        ' Stepping by 2 in each direction samples one pixel in four, which cuts the number of
        ' GetPixel calls.
        For y As Integer = 0 To page.Height - 1 Step 2
            For x As Integer = 0 To page.Width - 1 Step 2
                Dim c As Color = page.GetPixel(x, y)
                ' Only strong red counts: R above 200 with G and B below 90. For example,
                ' (255,0,0) counts, but pink (255,128,128) does not.
                If c.R > 200 AndAlso c.G < 90 AndAlso c.B < 90 Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub PreviewShowsTheWishHeadingAsTyped()
        Type("TextWish", "Many happy returns!")
        ' The typed heading shows red on the page, and an empty heading leaves no red.
        Assert.True(HasRed(PreviewPage()))
        Type("TextWish", "")
        Assert.False(HasRed(PreviewPage()))
    End Sub

    ''' <summary>The pages of the PDFs printed since then whose text holds words; waits for one.</summary>
    Private Shared Function PrintedPages(words As String, since As Date) As String()
        ' Each PDF's text is cut at form feeds into pages. The blank piece after the last form
        ' feed is dropped, so a three-page PDF gives three pages.
        Return Printing.Printed(words, since).SelectMany(Function(t) t.Split(ControlChars.FormFeed).Where(Function(p) p.Trim() <> "")).ToArray()
    End Function

    <Fact>
    Public Sub PrintMakesAPageOfThePostcardForEachCopy()
        ' The ticks make the words unique to this run, so older PDFs in ~/PDF never match.
        Dim words As String = "Wishes " & Now.Ticks.ToString()
        ' Going back one second keeps a file written as the print starts from failing Printed's
        ' strict "written after" test.
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Type("TextWish", "Dear Ann")
        Type("TextWishes", words)
        Type("TextCopies", "3")
        ClickButton("ButtonPrint")
        Dim pages As String() = PrintedPages(words, since)
        ' Three copies give three pages, whether they come in one PDF or several.
        Assert.Equal(3, pages.Length)
        Assert.All(pages, Sub(p)
                              Assert.Contains(words, p)
                              Assert.Contains("Dear Ann", p)
                              ' The typed words themselves begin with "Wishes". They are removed
                              ' first so that only the card's own printed "Wish" can satisfy this.
                              Assert.Contains("Wish", p.Replace(words, ""))
                          End Sub)
    End Sub

    ''' <summary>Opens Print settings, lets the test act on the dialog, then clicks OK.</summary>
    Private Shared Sub Settings(choose As Action(Of Form))
        ' Begin is used because the button opens a modal dialog, which Modal then waits for.
        Ui.Begin(Sub() ClickButton("ButtonPringSettings"))
        Dim dialog As Form = Ui.Modal()
        ' The action runs on the program's thread because it changes the dialog's controls.
        Ui.Run(Sub() choose(dialog))
        Ui.Click(dialog, "OK")
    End Sub

    <Fact>
    Public Sub PrintSettingsAreKeptAndNothingIsPrintedOutsideTheirPagesOrWithNoCopies()
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Dim marker As String = Now.Ticks.ToString()
        Settings(Sub(d)
                     ' The ampersand in "Pa&ges" marks its mnemonic and is part of the radio
                     ' button's text.
                     Ui.All(d).OfType(Of RadioButton)().Single(Function(r) r.Text = "Pa&ges").Checked = True
                     ' The range boxes are the text boxes whose parent is a GroupBox. The first
                     ' two in Ui.All's order are taken as from and to.
                     Dim range As TextBox() = Ui.All(d).OfType(Of TextBox)().Where(Function(t) TypeOf t.Parent Is GroupBox).ToArray()
                     ' A range of pages 2 to 2 on a one-page card holds no page, so this print
                     ' must produce nothing.
                     range(0).Text = "2"
                     range(1).Text = "2"
                 End Sub)
        Type("TextCopies", "1")
        Type("TextWishes", "Range " & marker)
        ClickButton("ButtonPrint")
        ' It is set inside the dialog action. Ui.Run waits for that action, so the value is in
        ' place when checked.
        Dim keptFrom As String = Nothing
        Settings(Sub(d)
                     keptFrom = Ui.All(d).OfType(Of TextBox)().First(Function(t) TypeOf t.Parent Is GroupBox).Text
                     ' Setting All again keeps the later prints from being limited by the range.
                     Ui.All(d).OfType(Of RadioButton)().Single(Function(r) r.Text = "&All").Checked = True
                 End Sub)
        Assert.Equal("2", keptFrom)
        ' With zero copies this print must produce nothing either.
        Type("TextCopies", "0")
        Type("TextWishes", "None " & marker)
        ClickButton("ButtonPrint")
        Type("TextCopies", "1")
        Type("TextWishes", "One " & marker)
        ClickButton("ButtonPrint")
        ' Of the three prints tagged with the marker, only "One " may appear. A page from the
        ' range print or the zero-copy print would add a second element.
        Assert.Equal({"One " & marker}, PrintedPages(marker, since).Select(Function(p) p.Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.Contains(marker)).Trim()))
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        ' Closing comes last so the earlier tests still have a running program.
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
