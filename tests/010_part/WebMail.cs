/*
 * Tests for the web-mail client, run in order. Each step clicks a button and reads the text the
 * browser control shows. The sign-in cookies set in one test carry into the later tests until
 * log-out clears them.
 */
using Xunit;

// The web-mail client, driven through its window as Initial builds it, against the mail service of
// the stand-in web server (its account demo@mail.ru, password "secret").
[TestCaseOrderer("InOrder", "Common")]
public class WebMail
{
    public WebMail()
    {
        // The server is started before the program, so the first click already has a service to
        // reach.
        WebServer.Start();
        Ui.Start();
    }

    // Clicks a button and returns the text that the browser control then shows.
    private static string Click(string button) => Ui.Run(() =>
    {
        ((runB)Ui.Obj("Window1." + button)).PerformClick();
        return ((runW)Ui.Obj("Window1.Web browser1")).Text;
    });

    private static string Submit(string password)
    {
        Ui.Run(() =>
        {
            ((runT)Ui.Obj("Window1.TextLogin")).Text = "demo";
            ((runT)Ui.Obj("Window1.TextPassword")).Text = password;
            // The domain is picked by looking up its text in the list, not by a fixed index.
            var domain = (runCB)Ui.Obj("Window1.ComboDomain");
            domain.SelectedIndex = domain.Items.IndexOf("mail.ru");
        });
        return Click("Button1Submit");
    }

    [Fact]
    public void WithoutSigningInTheInboxShowsTheSignInPage()
    {
        Assert.StartsWith("Sign in to your mailbox", Click("Button4Inbox"));
    }

    [Fact]
    public void AWrongPasswordShowsTheServicesErrorPageAndSetsNoCookie()
    {
        Assert.StartsWith("Wrong login or password", Submit("guess"));
        // If the & were sent unencoded, it would cut the password field down to "secret" and the
        // sign-in would succeed; a rejection shows the whole value arrives.
        Assert.StartsWith("Wrong login or password", Submit("secret&x"));
        // A failed sign-in leaves no cookie that would open the inbox.
        Assert.StartsWith("Sign in to your mailbox", Click("Button4Inbox"));
    }

    [Fact]
    public void SubmitSignsInAndTheRedirectsShowTheNextPagesKeepingTheCookies()
    {
        Assert.StartsWith("Signing in demo@mail.ru", Submit("secret"));
        // The next address the Internet control holds is an https one.
        Assert.StartsWith("https://", Ui.Run(() => ((runI)Ui.Obj("Window1.Internet1")).Props.Urltogo));
        Assert.StartsWith("Cookies set for demo@mail.ru", Click("Button2Cookies"));
        Assert.StartsWith("Welcome, demo@mail.ru\n3 letters in the inbox.", Click("Button3Redirect"));
    }

    [Fact]
    public void InboxListsTheLettersOfTheSignedInAccount()
    {
        // This works only because the earlier test signed in; the cookies persist between tests.
        var inbox = Click("Button4Inbox");
        Assert.StartsWith("Inbox of demo@mail.ru", inbox);
        Assert.Contains("Meeting on Monday from Boris <boris@bk.ru>, 2010-01-06", inbox);
    }

    [Fact]
    public void LetterShowsTheLettersText()
    {
        Assert.EndsWith("The meeting moves to Monday at ten. Bring the report, please.", Click("Button5Letter"));
    }

    [Fact]
    public void LogOutEmptiesTheCookiesSoTheInboxNoLongerOpens()
    {
        // The log-out page and the locked inbox show that the cookies are gone.
        Assert.StartsWith("Sign in to your mailbox", Click("Button6Loguot"));
        Assert.StartsWith("Sign in to your mailbox", Click("Button4Inbox"));
    }

    [Fact]
    public void ClosingTheMainWindowEndsTheProgram()
    {
        Ui.Run(() => ((System.Windows.Forms.Form)Ui.Obj("Window1.Window1")).Close());
        Assert.True(Ui.Ended());
    }
}
