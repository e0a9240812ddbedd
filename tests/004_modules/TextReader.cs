/*
 * Tests for the text reader. A small RTF letter is written once to a temp folder, and before each
 * test the program is started with that letter's path. The tests reach the rich document control
 * by name and run every read or change on the UI thread through Ui.Run. The ordered runner keeps
 * the tests in sequence: reading a file, choosing how other files load, registering file
 * associations, clicking links and closing the window.
 */
using System;
using System.IO;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

// The text reader, started as an associated file starts it (with the file's path), and driven
// through its window.
[TestCaseOrderer("InOrder", "Common")]
public class TextReader
{
    /// <summary>
    /// Static, so the file is written once, before the first constructor passes its path; in the
    /// letter, only the word "bold" has the bold style.
    /// </summary>
    private static readonly string Letter = Write("letter.rtf", @"{\rtf1\ansi{\fonttbl{\f0 Arial;}}\f0 Plain and {\b bold}\par}");

    /// <summary>
    /// xUnit creates a new instance for each test, so Ui.Start runs before every test with the
    /// letter as its argument.
    /// </summary>
    public TextReader() => Ui.Start(Letter);

    private static string Write(string name, string text)
    {
        var path = Path.Combine(Ui.TempFolder(), name);
        File.WriteAllText(path, text);
        return path;
    }

    private static runRT Document => (runRT)Ui.Obj("Window1.Rich document1");

    /// <summary>
    /// Select moves the control's selection, and SelectionFont then reports the style of exactly
    /// those characters.
    /// </summary>
    private static bool Bold(int start, int length) => Ui.Run(() =>
    {
        Document.Select(start, length);
        return Document.SelectionFont.Bold;
    });

    // The window's Created, as Initial raises it, for a program started with these arguments.
    private static string StartedWith(params string[] args) => Ui.Run(() =>
    {
        // The arguments are replaced before Created is raised, so the handler loads the new file,
        // or none.
        peremens.RunProj.Arguments = args;
        ((runF)Ui.Obj("Window1.Window1")).RaiseCreate();
        return Document.Text;
    });

    [Fact]
    public void TheRtfFileItIsStartedWithShowsWithItsFormatting()
    {
        // TrimEnd drops any trailing break that the closing \par leaves.
        Assert.Equal("Plain and bold", Ui.Run(() => Document.Text).TrimEnd());
        // "Plain and " is 10 characters, so indices 10 to 13 are "bold"; indices 0 to 4 are
        // "Plain".
        Assert.True(Bold(10, 4));
        Assert.False(Bold(0, 5));
    }

    [Fact]
    public void AnyOtherFileShowsAsItsTextAndNoFileAsNothing()
    {
        // The braces and non-ASCII letters come back verbatim, so a non-.rtf file is not parsed as
        // RTF.
        Assert.Equal("[reader]\n{\\b not rtf} Grüße", StartedWith(Write("reader.ini", "[reader]\n{\\b not rtf} Grüße")));
        Assert.Equal("", StartedWith());
    }

    [Fact]
    public void AssociateRegistersTheProgramForTheExtensionsTypedAndSaysSo()
    {
        // The keys are deleted first, with false meaning no error if they are absent, so the
        // values checked below can only come from this click.
        var extensions = new[] { ".txt", ".rtf", ".ini" };
        foreach (var extension in extensions)
            Registry.CurrentUser.DeleteSubKeyTree(@"Software\Classes\" + extension, false);
        // Begin does not wait, because the click opens a modal message that blocks until OK is
        // pressed.
        Ui.Begin(() => ((runB)Ui.Obj("Window1.Button1")).PerformClick());
        Ui.Click(Ui.Modal(), "OK");
        var id = Path.GetFileNameWithoutExtension(Application.ExecutablePath);
        foreach (var extension in extensions)
            Assert.Equal(id, Registry.GetValue(@"HKEY_CURRENT_USER\Software\Classes\" + extension, "", null));
        // Both the path and %1 are quoted, so paths containing spaces reach the program whole.
        Assert.Equal("\"" + Application.ExecutablePath + "\" \"%1\"",
            Registry.GetValue($@"HKEY_CURRENT_USER\Software\Classes\{id}\shell\open\command", "", null));
    }

    // Shows a link in the document; the mouse moves onto it and clicks.
    private static void ClickLink(string link)
    {
        var at = Ui.Run(() =>
        {
            Document.Props.Text = "see " + link + " here";
            Document.Refresh();
            // Index 6 falls inside the link, which starts at index 4 after "see "; the mouse goes
            // 2 pixels into that character.
            return Document.GetPositionFromCharIndex(6);
        });
        Ui.Mouse(Document, at.X + 2, at.Y + 2, "Move", "Down", "Up");
    }

    [Fact]
    public void ALinkClickedInTheDocumentOpensOnlyWhenInternetLinkIsYes()
    {
        var opened = Ui.Opener();
        Ui.Run(() => Document.Props.InternetLink = "No");
        ClickLink("http://example.com/kept");
        Ui.Run(() => Document.Props.InternetLink = "Yes");
        ClickLink("http://example.com/opened");
        // The opener records links asynchronously, so the test polls until the second link
        // appears.
        Assert.True(Ui.WaitFor(() => File.Exists(opened) && File.ReadAllText(opened).Contains("opened")));
        // The file holds only the second link, so the click made while InternetLink was "No"
        // opened nothing.
        Assert.Equal("http://example.com/opened\n", File.ReadAllText(opened));
    }

    [Fact]
    public void ClosingTheWindowEndsTheProgram()
    {
        Ui.Run(() => ((Form)Ui.Obj("Window1.Window1")).Close());
        Assert.True(Ui.Ended());
    }
}
