Imports System.IO
Imports System.Reflection
Imports Xunit

' The rich-text editor, driven through its menu, tool panel and dialogs as Initial builds them.
<TestCaseOrderer("InOrder", "Common")>
Public Class MiniWord
    ''' <summary>
    ''' One path for the class:
    ''' NewAsksToSaveAChangedDocumentCancelKeepsItNoDiscardsItYesSavesItFirst writes it and
    ''' OpenShowsASavedFileWithItsFormattingAndSaveWritesItBackWithoutAsking reads it, so the two
    ''' must run in that order.
    ''' </summary>
    Private Shared ReadOnly Saved As String = Path.Combine(Ui.TempFolder(), "letter.rtf")
    ''' <summary>
    ''' Non-public instance members, reached by reflection: Control's WndProc and OnClick.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared Function Doc() As runRT
        Return CType(Ui.Obj("Window1.Rich document1"), runRT)
    End Function

    Private Shared Function Item(name As String) As ToolStripDropDownItem
        Return CType(Ui.Obj("Window1." & name), ToolStripDropDownItem)
    End Function

    Private Shared Sub Click(name As String)
        Ui.Run(Sub() Item(name).PerformClick())
    End Sub

    ''' <summary>Clicks an item that opens a modal window (a message, a dialog); that window.</summary>
    Private Shared Function Opens(name As String) As Form
        Ui.Begin(Sub() Item(name).PerformClick())
        Return Ui.Modal()
    End Function

    ''' <summary>Clicks a button of a modal window, a file dialog's after typing the file's name.</summary>
    Private Shared Sub Answer(window As Form, button As String, Optional file As String = Nothing)
        ' The file name goes into the dialog's name box before the button is clicked.
        If file IsNot Nothing Then Ui.Run(Sub() Ui.FileNameBox(window).Text = file)
        Ui.Click(window, button)
        ' Waits until the window hides, so the next Ui.Modal does not find the same window again.
        Assert.True(Ui.WaitFor(Function() Not window.Visible))
    End Sub

    ''' <summary>Types at the caret as the keyboard does: a character message (WM_CHAR) each.</summary>
    Private Shared Sub Type(text As String)
        For Each ch As Char In text
            ' WndProc is called directly with a message built for the document's handle, the
            ' character's code as wParam and zero as lParam, one Run per character.
            Ui.Run(Sub() GetType(Control).GetMethod("WndProc", Hidden).Invoke(Doc(), {Message.Create(Doc().Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)}))
        Next
    End Sub

    ''' <summary>Waits until the document shows this text (after a modal window, the program goes on later).</summary>
    Private Shared Sub Shows(text As String)
        ' Trailing white space is ignored; on failure the document's actual text is reported.
        Assert.True(Ui.WaitFor(Function() Doc().Text.TrimEnd() = text), Ui.Run(Function() Doc().Text))
    End Sub

    ''' <summary>New, answering No to "Save changes?".</summary>
    Private Shared Sub Discard()
        Answer(Opens("MenuFileCreate"), "No")
        Shows("")
    End Sub

    Private Shared Sub SelectText(start As Integer, length As Integer)
        Ui.Run(Sub() Doc().Select(start, length))
    End Sub

    Private Shared Function Font() As Font
        Return Ui.Run(Function() Doc().SelectionFont)
    End Function

    <Fact>
    Public Sub TypedTextCountsAsAChange()
        ' The memory object's Value reads "Yes" or "No".
        Dim changed As Func(Of String) = Function() Ui.Run(Function() CStr(Ui.Obj("Window1.MemoryFileChanged").Props.Value))
        Assert.Equal("No", changed())
        Type("Hello")
        Shows("Hello")
        Assert.Equal("Yes", changed())
    End Sub

    <Fact>
    Public Sub NewAsksToSaveAChangedDocumentCancelKeepsItNoDiscardsItYesSavesItFirst()
        ' The document still holds "Hello" from the previous test; Cancel leaves it as it is.
        Answer(Opens("MenuFileCreate"), "Cancel")
        Shows("Hello")
        ' The tool button asks the same question as the menu item.
        Answer(Opens("ToolCreate"), "No")
        Shows("")
        Type("Bold and plain")
        ' Characters 0 to 3, "Bold".
        SelectText(0, 4)
        Click("ToolBold")
        ' Yes opens a save dialog next, which Ui.Modal then finds.
        Answer(Opens("MenuFileCreate"), "Yes")
        Answer(Ui.Modal(), "Save", Saved)
        Shows("")
        ' Only the unformatted part is matched in the saved RTF.
        Assert.Contains("and plain", File.ReadAllText(Saved))
    End Sub

    <Fact>
    Public Sub OpenShowsASavedFileWithItsFormattingAndSaveWritesItBackWithoutAsking()
        ' Opens the file the previous test saved.
        Answer(Opens("ToolOpen"), "Open", Saved)
        Shows("Bold and plain")
        SelectText(0, 4)
        Assert.True(Font().Bold)
        ' Characters 5 to 7, "and", are not bold.
        SelectText(5, 3)
        Assert.False(Font().Bold)
        ' Caret at 14, the end of "Bold and plain".
        SelectText(14, 0)
        Type("!")
        ' Begin, so that a window opened by the click would not hold the test; the wait then
        ' checks that the file holds the added "!".
        Ui.Begin(Sub() Item("ToolSave").PerformClick())
        Assert.True(Ui.WaitFor(Function() File.ReadAllText(Saved).Contains("plain!")))
        ' Saved, the document counts as unchanged: New asks nothing.
        Ui.Begin(Sub() Item("MenuFileCreate").PerformClick())
        Shows("")
    End Sub

    <Fact>
    Public Sub UndoRedoCopyCutPasteDeleteAndSelectAll()
        ' "one two" is seven characters.
        Type("one two")
        Click("MenuEditUndo")
        Shows("")
        Click("ToolRedo")
        Shows("one two")
        ' Copies "two".
        SelectText(4, 3)
        Click("MenuEditCopy")
        ' Cuts "one " (with its space), which replaces "two" on the clipboard and leaves "two".
        SelectText(0, 4)
        Click("MenuEditCut")
        Shows("two")
        SelectText(3, 0)
        ' Pasting "one " at the end gives "twoone ", which Shows trims to "twoone"; its seven
        ' characters are what Select All takes.
        Click("MenuEditPaste")
        Shows("twoone")
        Click("MenuEditSelectAll")
        Assert.Equal(7, Ui.Run(Function() Doc().SelectionLength))
        Click("MenuEditDelete")
        Shows("")
    End Sub

    ''' <summary>Clicks a base colour of the dialog, then OK; the colour as its Red, Green, Blue show it.</summary>
    Private Shared Function PickColour(dialog As Form, swatch As Integer) As Integer
        ' The dialog's swatches are its controls of type SmallColorControl in Ui.All's order; the
        ' swatch-th one gets OnClick directly.
        Ui.Run(Sub() GetType(Control).GetMethod("OnClick", Hidden).Invoke(Ui.All(dialog).Where(Function(c) c.GetType().Name = "SmallColorControl")(swatch), {EventArgs.Empty}))
        ' The Red, Green and Blue boxes are the text boxes right of x = 400, read from top to
        ' bottom.
        Dim rgb As Integer() = Ui.Run(Function() Ui.All(dialog).OfType(Of TextBox).Where(Function(t) t.Left > 400).OrderBy(Function(t) t.Top).Select(Function(t) CInt(t.Text)).ToArray())
        Answer(dialog, "OK")
        ' FromArgb with three values gives full alpha, as the document's colours have, so the
        ' ToArgb values compare directly.
        Return Color.FromArgb(rgb(0), rgb(1), rgb(2)).ToArgb()
    End Function

    <Fact>
    Public Sub TextAndHighlightColoursComeFromTheDialogOrTheToolButtonsLastColour()
        ' "red" is characters 0 to 2, "green" 4 to 8.
        Type("red green")
        SelectText(0, 3)
        ' Before any colour is picked, the tool buttons give red text on a yellow highlight.
        Click("ToolColorText")
        Click("ToolColorSelection")
        Assert.Equal({Color.Red, Color.Yellow}.Select(Function(c) c.ToArgb()), Ui.Run(Function() {Doc().SelectionColor.ToArgb(), Doc().SelectionBackColor.ToArgb()}))
        SelectText(4, 5)
        Dim picked As Integer = PickColour(Opens("MenuEditColorText"), 10)
        Assert.True(Ui.WaitFor(Function() Doc().SelectionColor.ToArgb() = picked))
        ' The tool button's drop-down shows its entry, which opens the dialog too.
        Ui.Run(Sub() Item("ToolColorSelection").ShowDropDown())
        ' The entry counts as Available only while the drop-down is shown.
        Assert.True(Ui.Run(Function() Item("ToolColorSelection2").Available))
        Dim highlight As Integer = PickColour(Opens("ToolColorSelection2"), 20)
        Assert.True(Ui.WaitFor(Function() Doc().SelectionBackColor.ToArgb() = highlight))
        SelectText(0, 3)
        ' The tool button now gives the colour last picked in the dialog, not red.
        Click("ToolColorText")
        Assert.Equal(picked, Ui.Run(Function() Doc().SelectionColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub FontDialogStylesSizeIndentAndAlignment()
        Discard()
        Type("styled")
        Click("MenuEditSelectAll")
        Dim dialog As Form = Opens("MenuEditFont")
        Ui.Run(Sub()
                   ' The size list is the first list box holding "20"; the same index then selects
                   ' it.
                   Dim sizes As ListBox = Ui.All(dialog).OfType(Of ListBox).First(Function(c) c.FindStringExact("20") >= 0)
                   sizes.SelectedIndex = sizes.FindStringExact("20")
                   Ui.All(dialog).OfType(Of CheckBox).Single(Function(c) c.Text = "Underlined").Checked = True
               End Sub)
        Answer(dialog, "OK")
        Assert.True(Ui.WaitFor(Function() Doc().SelectionFont.SizeInPoints = 20 AndAlso Doc().SelectionFont.Underline))
        ' Each tool button flips its style from whatever the dialog left, underline included.
        For Each style As FontStyle In {FontStyle.Bold, FontStyle.Italic, FontStyle.Underline}
            Dim before As Boolean = Font().Style.HasFlag(style)
            ' FontStyle names give ToolBold, ToolItalic and ToolUnderline.
            Click("Tool" & style.ToString())
            Assert.NotEqual(before, Font().Style.HasFlag(style))
        Next
        ' The size list opens below ToolSize.
        Ui.Run(Sub() Item("ToolSize").ShowDropDown())
        ' The one "14" item that is Available, the one in the list just opened.
        Dim fourteen As ToolStripItem = Ui.Run(Function() Item("ToolSize").DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "14" AndAlso i.Available))
        Ui.Run(Sub() fourteen.PerformClick())
        ' Both the selected font and the tool's caption show 14.
        Assert.Equal({"14", "14"}, {CStr(Font().SizeInPoints), Ui.Run(Function() Item("ToolSize").Text)})
        ' The left edge of the first character measures the indent.
        Dim x As Func(Of Integer) = Function() Ui.Run(Function() Doc().GetPositionFromCharIndex(0).X)
        Dim unindented As Integer = x()
        ' Two indents and one outdent leave the text 5 pixels right of where it began.
        Click("ToolRight")
        Click("ToolRight")
        Click("ToolLeft")
        Assert.Equal(unindented + 5, x())
        For Each align As String In {"Center", "Right", "Left"}
            Click("ToolText" & align)
            ' The names match HorizontalAlignment's members, so ToString compares directly.
            Assert.Equal(align, Ui.Run(Function() Doc().SelectionAlignment.ToString()))
        Next
    End Sub

    <Fact>
    Public Sub PreviewAndPrintShowTheDocumentsText()
        Discard()
        Type("Printed by mini-Word")
        ' The preview must give exactly one page.
        Dim page As Bitmap = Assert.Single(Printing.PreviewPages(Sub() Item("MenuFilePreview").PerformClick()))
        ' Any pixel with red below 128 counts as printed ink.
        Assert.True(Enumerable.Range(0, page.Height).Any(Function(y) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).R < 128)))
        ' One second back, so a job logged within the same second still counts.
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Answer(Opens("MenuFilePrint"), "OK")
        Assert.NotEmpty(Printing.Printed("Printed by mini-Word", since))
    End Sub

    <Fact>
    Public Sub ALinkClickedInTheTextOpensInTheBrowser()
        ' Taken before the click, so the opener's note can be checked below.
        Dim opened As String = Ui.Opener()
        Discard()
        Type("see http://example.com/page here")
        ' Character 6 lies inside the address, which starts at 4.
        Dim at As Point = Ui.Run(Function() Doc().GetPositionFromCharIndex(6))
        ' Two pixels into the character, so the point is inside the link.
        Ui.Mouse(Doc(), at.X + 2, at.Y + 2, "Move", "Down", "Up")
        Assert.True(Ui.WaitFor(Function() File.Exists(opened)))
        Assert.Equal("http://example.com/page" & vbLf, File.ReadAllText(opened))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutWindowAndItsButtonHidesIt()
        ' Window2 exists before the menu click; only whether it is visible changes.
        Dim about As Form = CType(Ui.Obj("Window2.Window2"), Form)
        Click("MenuHelpAbout")
        Assert.True(Ui.Run(Function() about.Visible))
        ' The button hides the window; the same form is then not visible.
        Ui.Run(Sub() CType(Ui.Obj("Window2.Button1"), runB).PerformClick())
        Assert.False(Ui.Run(Function() about.Visible))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Outside a process of its own, the test runs itself there and expects exit code 0.
        If Not Ui.Alone Then
            Assert.Equal(0, Ui.RunAlone(GetType(MiniWord), NameOf(ExitEndsTheProgram)))
            Return
        End If
        ' In a test process of its own, which the program's End ends with code 0; going on fails.
        Click("MenuFileExit")
        ' Reached only if Exit did not end the process.
        Assert.Fail("the program went on after Exit")
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        ' Closing Window1 must end the program, not only hide the form.
        Assert.True(Ui.Ended())
    End Sub
End Class
