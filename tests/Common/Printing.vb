' What the programs under test print: the PDFs that the PDF printer (stubs/printer.sh) writes
' into ~/PDF, and the pages that a print preview shows.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Threading

Public Module Printing
    Private ReadOnly Folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>
    ''' The text of each PDF printed since then (UTC) that holds these words, its pages parted by
    ''' form feeds; waits a minute at most for one.
    ''' </summary>
    Public Function Printed(words As String, since As Date) As String()
        Dim until As Date = Now.AddSeconds(60)
        Do
            Dim found As String() = {}
            If Directory.Exists(Folder) Then found = Directory.GetFiles(Folder, "*.pdf").Where(Function(f) File.GetLastWriteTimeUtc(f) > since).Select(AddressOf PdfText).Where(Function(t) t.Contains(words)).ToArray()
            If found.Any() OrElse Now > until Then Return found
            Thread.Sleep(500)
        Loop
    End Function

    Private Function PdfText(file As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Starts an action that opens a print preview and returns the preview's pages as the dialog
    ''' draws them, then closes it; Nothing if no preview opened.
    ''' </summary>
    Public Function PreviewPages(open As Action) As Bitmap()
        Ui.Begin(open)
        Dim preview As PrintPreviewDialog = TryCast(Ui.Modal(), PrintPreviewDialog)
        If preview Is Nothing Then Return Nothing
        Return Ui.Run(Function()
                          Dim controller As New PreviewPrintController
                          preview.Document.PrintController = controller
                          preview.Document.Print()
                          preview.Close()
                          Return controller.GetPreviewPageInfo().Select(Function(p) CType(p.Image, Bitmap)).ToArray()
                      End Function)
    End Function
End Module
