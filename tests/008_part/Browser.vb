Imports System.Reflection
Imports Xunit

' The web browser, driven through its window as Initial builds it, against the stand-in web server.
<TestCaseOrderer("InOrder", "Common")>
Public Class Browser
    Public Sub New()
        ' The server runs before the program starts, so the page opened at start can load.
        WebServer.Start()
        Ui.Start()
    End Sub

    Private Shared ReadOnly Property Page As runW
        Get
            Return CType(Ui.Obj("Window1.Web browser1"), runW)
        End Get
    End Property

    ''' <summary>
    ''' The page's whole text; the tests match only its start with StartsWith.
    ''' </summary>
    Private Shared Function Shown() As String
        Return Ui.Run(Function() Page.Text)
    End Function

    Private Shared Sub Go(address As String)
        Ui.Run(Sub()
                   CType(Ui.Obj("Window1.Text1"), runT).Text = address
                   CType(Ui.Obj("Window1.Button1"), runB).PerformClick()
               End Sub)
    End Sub

    Private Shared Function Item(name As String) As runMMs
        Return CType(Ui.Obj("Window1." & name), runMMs)
    End Function

    Private Shared Sub Click(name As String)
        Ui.Run(Sub() Item(name).PerformClick())
    End Sub

    ''' <summary>Moves the pointer over the link with this text and clicks it, as the user does.</summary>
    Private Shared Sub ClickLink(text As String, Optional expectedStatus As String = Nothing)
        Ui.Run(Sub()
                   ' PointInLink is a non-public LinkLabel method, reached by reflection, that
                   ' gives the link at a point or Nothing.
                   Dim inLink As MethodInfo = GetType(LinkLabel).GetMethod("PointInLink", BindingFlags.NonPublic Or BindingFlags.Instance)
                   ' The link is known by where it starts: the first place the text occurs. If the
                   ' text also occurs earlier outside a link, no point matches and the search
                   ' throws.
                   Dim start As Integer = Page.Text.IndexOf(text)
                   ' Every second pixel is tried, row by row, until a point lies in the link that
                   ' starts there.
                   For y As Integer = 0 To Page.Height Step 2
                       For x As Integer = 0 To Page.Width Step 2
                           Dim link As LinkLabel.Link = CType(inLink.Invoke(Page, {x, y}), LinkLabel.Link)
                           If link Is Nothing OrElse link.Start <> start Then Continue For
                           ' Move, Down and Up all go to that one point, so the pointer is over
                           ' the link when it is pressed and released.
                           For Each kind As String In {"Move", "Down", "Up"}
                               Ui.Mouse(Page, x, y, kind)
                               ' The status line is checked once, right after Move, and the
                               ' expected text is then cleared so Down and Up check nothing.
                               If expectedStatus IsNot Nothing Then
                                   Assert.Equal(expectedStatus, CType(Ui.Obj("Window1.Label2"), runLb).Text)
                                   expectedStatus = Nothing
                               End If
                           Next
                           ' Only the first matching point is clicked.
                           Return
                       Next
                   Next
                   ' Reached only when no point tried lies in the wanted link.
                   Throw New Xunit.Sdk.XunitException("no link " & text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AtStartTheBrowserOpensTheAddressInText1()
        Assert.StartsWith("Start page" & vbLf & "This is the start page", Shown())
    End Sub

    <Fact>
    Public Sub GoAndEnterOpenTheTypedAddressAndAnAddressWithNoServerShowsAnError()
        Go("start-page.example/second.html")
        Assert.StartsWith("Second page", Shown())
        Ui.Run(Sub() CType(Ui.Obj("Window1.Text1"), runT).Text = "start-page.example")
        ' Enter in Text1 opens the address as Go does.
        Ui.KeyDown(CType(Ui.Obj("Window1.Text1"), Control), Keys.Enter)
        Assert.StartsWith("Start page", Shown())
        Go("nosuch.example")
        Assert.StartsWith("The page http://nosuch.example cannot be shown", Shown())
    End Sub

    <Fact>
    Public Sub BackAndForwardMoveThroughTheHistoryWhenThereIsSomewhereToGo()
        ' This test relies on the history the previous test left: start page, second page, start
        ' page, then nosuch.example. So one Back reaches the start page, two more reach the first
        ' entry, where Back is off, and Forward then gives the second page.
        Assert.True(Ui.Run(Function() Item("ItemBack").Enabled))
        Assert.False(Ui.Run(Function() Item("ItemForward").Enabled))
        Click("ItemBack")
        Assert.StartsWith("Start page", Shown())
        Assert.True(Ui.Run(Function() Item("ItemForward").Enabled))
        Click("ItemBack")
        Click("ItemBack")
        Assert.StartsWith("Start page", Shown())
        Assert.False(Ui.Run(Function() Item("ItemBack").Enabled))
        Click("ItemForward")
        Assert.StartsWith("Second page", Shown())
    End Sub

    <Fact>
    Public Sub RefreshLoadsThePageAgainAndHomeOpensTheHomePage()
        ' The server serves files from sites/<host> under its folder, so this file appears as
        ' start-page.example/refreshed.html.
        Dim file As String = IO.Path.Combine(WebServer.Folder, "sites", "start-page.example", "refreshed.html")
        IO.File.WriteAllText(file, "Before")
        Go("start-page.example/refreshed.html")
        ' Changed after the page is loaded, so "After" can only come from a new request.
        IO.File.WriteAllText(file, "After")
        Click("ИнструментОбновить")
        ' Deleted before the check, so the text shown must have been fetched when the item was
        ' clicked.
        IO.File.Delete(file)
        Assert.Equal("After", Shown())
        Click("ItemHome")
        Assert.StartsWith("Start page", Shown())
    End Sub

    <Fact>
    Public Sub TheStatusLineShowsTheLinkUnderThePointerAndANewWindowsLinkOpensHere()
        ' The status line shows the link's full address while the pointer is over it.
        ClickLink("The second page in a new window", "http://start-page.example/second.html")
        ' A link meant for a new window opens in this same page.
        Assert.StartsWith("Second page", Shown())
        ClickLink("Back to the start page", "http://start-page.example/")
        Assert.StartsWith("Start page", Shown())
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(Sub() CType(Ui.Obj("Window1.Window1"), Form).Close())
        ' Closing Window1 must end the program, not only hide the form.
        Assert.True(Ui.Ended())
    End Sub
End Class
