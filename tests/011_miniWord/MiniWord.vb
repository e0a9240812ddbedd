Imports System.IO
Imports System.Reflection
Imports Xunit

' The rich-text editor, driven through its menu, tool panel and dialogs as Initial builds them.
<TestCaseOrderer("InOrder", "Common")>
Public Class MiniWord
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "011_miniWord." & Process.GetCurrentProcess().Id)).FullName
    Private Shared ReadOnly Saved As String = Path.Combine(Folder, "letter.rtf")

    Public Sub New()
        Ui.Start()
    End Sub

    Private Shared ReadOnly Property Doc As runRT
        Get
            Return CType(Ui.Obj("Window1.Rich document1"), runRT)
        End Get
    End Property

    Private Shared Function Value(name As String) As String
        Return Ui.Run(Function() CStr(Ui.Obj("Window1." & name).Props.Value))
    End Function

    Private Shared Function Item(name As String) As ToolStripDropDownItem
        Return CType(Ui.Obj("Window1." & name), ToolStripDropDownItem)
    End Function

    Private Shared Sub Click(name As String)
        Ui.Run(Sub() Item(name).PerformClick())
    End Sub

    ''' <summary>Clicks an item that opens a modal window (a message, a dialog) and returns that window.</summary>
    Private Shared Function Opens(name As String) As Form
        Ui.Begin(Sub() Item(name).PerformClick())
        Return Ui.Modal()
    End Function

    ''' <summary>Clicks a button of a modal window, a file dialog's after typing the file's name.</summary>
    Private Shared Sub Answer(window As Form, button As String, Optional file As String = Nothing)
        If file IsNot Nothing Then Ui.Run(Sub() Controls(window).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file)
        Ui.Click(window, button)
        Assert.True(Ui.WaitFor(Function() Not window.Visible))
    End Sub

    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) Controls(child).Concat({child}))
    End Function

    ''' <summary>Types text at the caret, as the keyboard does: a character message for each.</summary>
    Private Shared Sub Type(text As String)
        Dim proc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each ch As Char In text
            Ui.Run(Sub() proc.Invoke(Doc, {Message.Create(Doc.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)}))
        Next
    End Sub

    ''' <summary>Waits until the document shows this text (the program goes on once its modal window is answered).</summary>
    Private Shared Sub Shows(text As String)
        Assert.True(Ui.WaitFor(Function() Doc.Text.TrimEnd() = text), Ui.Run(Function() Doc.Text))
    End Sub

    Private Shared Sub SelectText(start As Integer, length As Integer)
        Ui.Run(Sub() Doc.Select(start, length))
    End Sub

    Private Shared Function Font() As Font
        Return Ui.Run(Function() Doc.SelectionFont)
    End Function

    Private Shared Function Argb(c As Func(Of Color)) As Integer
        Return Ui.Run(Function() c().ToArgb())
    End Function

    <Fact>
    Public Sub TypedTextCountsAsAChange()
        Assert.Equal("No", Value("MemoryFileChanged"))
        Type("Hello")
        Assert.Equal("Hello", Ui.Run(Function() Doc.Text))
        Assert.Equal("Yes", Value("MemoryFileChanged"))
    End Sub

    <Fact>
    Public Sub NewAsksToSaveAChangedDocumentCancelKeepsItNoDiscardsItYesSavesItFirst()
        Answer(Opens("MenuFileCreate"), "Cancel")
        Assert.Equal("Hello", Ui.Run(Function() Doc.Text))
        Answer(Opens("ToolCreate"), "No")
        Shows("")
        Assert.Equal("No", Value("MemoryFileChanged"))
        Type("Bold and plain")
        SelectText(0, 4)
        Click("ToolBold")
        Answer(Opens("MenuFileCreate"), "Yes")
        Answer(Ui.Modal(), "Save", Saved)
        Shows("")
        Assert.Contains("and plain", File.ReadAllText(Saved))
    End Sub

    <Fact>
    Public Sub OpenShowsASavedFileWithItsFormattingAndSaveWritesItBackWithoutAsking()
        Answer(Opens("ToolOpen"), "Open", Saved)
        Shows("Bold and plain")
        SelectText(0, 4)
        Assert.True(Font().Bold)
        SelectText(5, 3)
        Assert.False(Font().Bold)
        Assert.Equal(Saved, Value("MemoryCurrentFile"))
        Assert.Equal("No", Value("MemoryFileChanged"))
        SelectText(14, 0)
        Type("!")
        Ui.Begin(Sub() Item("ToolSave").PerformClick())
        Assert.True(Ui.WaitFor(Function() File.ReadAllText(Saved).Contains("plain!")))
        ' Saved, the document counts as unchanged: New asks nothing.
        Ui.Begin(Sub() Item("MenuFileCreate").PerformClick())
        Shows("")
    End Sub

    <Fact>
    Public Sub UndoRedoCopyCutPasteDeleteAndSelectAll()
        Type("one two")
        Click("MenuEditUndo")
        Assert.Equal("", Ui.Run(Function() Doc.Text))
        Click("ToolRedo")
        Assert.Equal("one two", Ui.Run(Function() Doc.Text))
        SelectText(4, 3)
        Click("MenuEditCopy")
        SelectText(0, 4)
        Click("MenuEditCut")
        Assert.Equal("two", Ui.Run(Function() Doc.Text))
        SelectText(3, 0)
        Click("MenuEditPaste")
        Assert.Equal("twoone ", Ui.Run(Function() Doc.Text))
        Click("MenuEditSelectAll")
        Assert.Equal(7, Ui.Run(Function() Doc.SelectionLength))
        Click("MenuEditDelete")
        Assert.Equal("", Ui.Run(Function() Doc.Text))
    End Sub

    ''' <summary>Clicks one of the colour dialog's base colours and answers OK; the colour picked, as its Red, Green, Blue boxes show it.</summary>
    Private Shared Function PickColour(dialog As Form, swatch As Integer) As Integer
        Ui.Run(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
                   Controls(dialog).Where(Function(c) c.GetType().Name = "SmallColorControl")(swatch), {EventArgs.Empty}))
        Dim rgb As Integer() = Ui.Run(Function() Controls(dialog).OfType(Of TextBox).Where(Function(t) t.Left > 400).OrderBy(Function(t) t.Top).Select(Function(t) CInt(t.Text)).ToArray())
        Answer(dialog, "OK")
        Return Color.FromArgb(rgb(0), rgb(1), rgb(2)).ToArgb()
    End Function

    <Fact>
    Public Sub TextAndHighlightColoursComeFromTheDialogOrTheToolButtonsLastColour()
        Type("red green")
        SelectText(0, 3)
        Click("ToolColorText")
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), Argb(Function() Doc.SelectionColor))
        Click("ToolColorSelection")
        Assert.Equal(Color.FromArgb(255, 255, 0).ToArgb(), Argb(Function() Doc.SelectionBackColor))
        SelectText(4, 5)
        Dim picked As Integer = PickColour(Opens("MenuEditColorText"), 10)
        Assert.NotEqual(Color.FromArgb(255, 0, 0).ToArgb(), picked)
        Assert.True(Ui.WaitFor(Function() Doc.SelectionColor.ToArgb() = picked))
        ' The tool button's drop-down shows its entry, which opens the dialog too.
        Ui.Run(Sub() Item("ToolColorSelection").ShowDropDown())
        Assert.True(Ui.Run(Function() Item("ToolColorSelection2").Available))
        picked = PickColour(Opens("ToolColorSelection2"), 20)
        Assert.True(Ui.WaitFor(Function() Doc.SelectionBackColor.ToArgb() = picked))
        ' The tool button now applies the colour last picked.
        SelectText(0, 3)
        Click("ToolColorText")
        Assert.Equal(Argb(Function() Doc.SelectionColor), Argb(Function() Item("ToolColorText").BackColor))
        Assert.NotEqual(Color.FromArgb(255, 0, 0).ToArgb(), Argb(Function() Doc.SelectionColor))
    End Sub

    <Fact>
    Public Sub FontDialogStylesSizeIndentAndAlignment()
        Answer(Opens("MenuFileCreate"), "No")
        Shows("")
        Type("styled")
        Click("MenuEditSelectAll")
        Dim dialog As Form = Opens("MenuEditFont")
        Ui.Run(Sub()
                   Dim sizes As ListBox = Controls(dialog).OfType(Of ListBox).First(Function(c) c.FindStringExact("20") >= 0)
                   sizes.SelectedIndex = sizes.FindStringExact("20")
                   Controls(dialog).OfType(Of CheckBox).Single(Function(c) c.Text = "Underlined").Checked = True
               End Sub)
        Answer(dialog, "OK")
        Assert.True(Ui.WaitFor(Function() Doc.SelectionFont.SizeInPoints = 20))
        Assert.True(Font().Underline)
        For Each style As FontStyle In {FontStyle.Bold, FontStyle.Italic, FontStyle.Underline}
            Dim before As Boolean = Font().Style.HasFlag(style)
            Click("Tool" & style.ToString())
            Assert.NotEqual(before, Font().Style.HasFlag(style))
        Next
        ' The size list opens below ToolSize.
        Ui.Run(Sub() Item("ToolSize").ShowDropDown())
        Dim fourteen As ToolStripItem = Ui.Run(Function() Item("ToolSize").DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "14"))
        Assert.True(Ui.Run(Function() fourteen.Available))
        Ui.Run(Sub() fourteen.PerformClick())
        Assert.Equal(14.0F, Font().SizeInPoints)
        Assert.Equal("14", Ui.Run(Function() Item("ToolSize").Text))
        Dim x As Func(Of Integer) = Function() Ui.Run(Function() Doc.GetPositionFromCharIndex(0).X)
        Dim unindented As Integer = x()
        Click("ToolRight")
        Click("ToolRight")
        Click("ToolLeft")
        Assert.Equal(unindented + 5, x())
        For Each align As String In {"Center", "Right", "Left"}
            Click("ToolText" & align)
            Assert.Equal(align, Ui.Run(Function() Doc.SelectionAlignment.ToString()))
        Next
    End Sub
    <Fact>
    Public Sub PreviewAndPrintShowTheDocumentsText()
        Answer(Opens("MenuFileCreate"), "No")
        Shows("")
        Type("Printed by mini-Word")
        Dim preview As PrintPreviewDialog = CType(Opens("MenuFilePreview"), PrintPreviewDialog)
        Dim page As Bitmap = Ui.Run(Function()
                                        Dim controller As New Drawing.Printing.PreviewPrintController
                                        preview.Document.PrintController = controller
                                        preview.Document.Print()
                                        preview.Close()
                                        Return CType(Assert.Single(controller.GetPreviewPageInfo()).Image, Bitmap)
                                    End Function)
        Assert.True(Enumerable.Range(0, page.Height).Any(Function(y) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).R < 128)))
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim since As Date = Date.UtcNow.AddSeconds(-1)
        Answer(Opens("MenuFilePrint"), "OK")
        Dim printed As Func(Of Boolean) = Function() Directory.Exists(folder) AndAlso Directory.GetFiles(folder, "*.pdf").Any(
            Function(f) File.GetLastWriteTimeUtc(f) > since AndAlso PdfText(f).Contains("Printed by mini-Word"))
        Dim until As Date = Now.AddSeconds(60)
        Do Until printed() OrElse Now > until
            Threading.Thread.Sleep(500)
        Loop
        Assert.True(printed())
    End Sub

    Private Shared Function PdfText(file As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub ALinkClickedInTheTextOpensInTheBrowser()
        ' The desktop's opener, standing in for the browser: it notes each link it is given.
        Dim opened As String = Path.Combine(Folder, "opened")
        File.WriteAllText(Path.Combine(Folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(Folder, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Answer(Opens("MenuFileCreate"), "No")
        Shows("")
        Type("see http://example.com/page here")
        Ui.Run(Sub()
                   Doc.Refresh()
                   Dim at As Point = Doc.GetPositionFromCharIndex(6)
                   For Each name As String In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
                       GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Doc, {New MouseEventArgs(MouseButtons.Left, 1, at.X + 2, at.Y + 2, 0)})
                   Next
               End Sub)
        Assert.True(Ui.WaitFor(Function() File.Exists(opened)))
        Assert.Equal("http://example.com/page" & vbLf, File.ReadAllText(opened))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutWindowAndItsButtonHidesIt()
        Dim about As Form = CType(Ui.Obj("Window2.Window2"), Form)
        Assert.False(Ui.Run(Function() about.Visible))
        Click("MenuHelpAbout")
        Assert.True(Ui.Run(Function() about.Visible))
        Ui.Run(Sub() CType(Ui.Obj("Window2.Button1"), runB).PerformClick())
        Assert.False(Ui.Run(Function() about.Visible))
    End Sub

    ''' <summary>
    ''' Exit ends the whole process at once, so a second test run (this test alone) starts the editor
    ''' and clicks Exit: that run ends without finishing. Then closing this run's main window ends it.
    ''' </summary>
    <Fact>
    Public Sub ExitAndClosingTheMainWindowEndTheProgram()
        If Environment.GetEnvironmentVariable("MINIWORD_EXIT") IsNot Nothing Then
            Click("MenuFileExit")
            Throw New Xunit.Sdk.XunitException("Exit returned")
        End If
        Dim run As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -method MiniWord.{2} -noshadow", Environment.GetCommandLineArgs()(0),
                                        GetType(MiniWord).Assembly.Location, NameOf(ExitAndClosingTheMainWindowEndTheProgram))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        run.EnvironmentVariables("MINIWORD_EXIT") = "1"
        Using second As Process = Process.Start(run)
            Assert.True(second.WaitForExit(60000))
            Dim output As String = second.StandardOutput.ReadToEnd()
            Assert.Contains("Starting:", output)
            Assert.DoesNotContain("Finished:", output)
            Assert.Equal(0, second.ExitCode)
        End Using
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        Assert.True(Ui.Ended())
    End Sub
End Class
