''' <summary>
''' The page jobs, with the stand-in engine plugged in as README says, against pages served on 127.0.0.1:80 (the
''' program fetches each site's icon from port 80).
''' </summary>
Public Class PageTests
    Inherits ProgramTest

    ''' <summary>
    ''' Counts requests per path across all tests, so a test can see whether a page was fetched
    ''' again.
    ''' </summary>
    Private Shared ReadOnly Hits As New Concurrent.ConcurrentDictionary(Of String, Integer)
    ''' <summary>
    ''' Created once, when the class is first used; the listener keeps serving until the process
    ''' ends.
    ''' </summary>
    Private Shared ReadOnly Server As Net.HttpListener = Serve()

    Private Shared Function Serve() As Net.HttpListener
        Dim listener As New Net.HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:80/")
        listener.Start()
        ' The icon is a blank 16 by 16 PNG encoded once, and each request sends a copy of its
        ' bytes.
        Dim icon As New IO.MemoryStream()
        Using bmp As New Drawing.Bitmap(16, 16)
            bmp.Save(icon, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Answers requests one at a time. Each path is counted; favicon.ico gets the icon, and
        ' every other path gets an HTML page titled after it, for example Title of /a.html.
        Dim loop_ As New Threading.Thread(
            Sub()
                Do
                    Dim context As Net.HttpListenerContext = listener.GetContext()
                    Dim path As String = context.Request.Url.AbsolutePath
                    Hits.AddOrUpdate(path, 1, Function(k, n) n + 1)
                    ' The two-second delay keeps a load in progress long enough to check the
                    ' status bar or stop it.
                    If path = "/slow.html" Then Threading.Thread.Sleep(2000)
                    Dim body As Byte() = If(path = "/favicon.ico", icon.ToArray(), Text.Encoding.UTF8.GetBytes("<html><head><title>Title of " & path & "</title></head></html>"))
                    context.Response.ContentLength64 = body.Length
                    context.Response.OutputStream.Write(body, 0, body.Length)
                    context.Response.Close()
                Loop
            End Sub)
        ' As a background thread, the endless loop does not keep the test process alive.
        loop_.IsBackground = True
        loop_.Start()
        Return listener
    End Function

    ''' <summary>
    ''' Runs go and pumps messages until the browser raises DocumentCompleted or the seconds run
    ''' out, then returns whether it completed.
    ''' </summary>
    Private Shared Function Load(page As PelvaTro.browser, go As Action, Optional seconds As Integer = 15) As Boolean
        Dim done As Boolean = False
        ' Kept in a variable so RemoveHandler detaches this same delegate and a later load can't
        ' set an old flag.
        Dim handler As WebBrowserDocumentCompletedEventHandler = Sub() done = True
        AddHandler page.WebBrowser1.DocumentCompleted, handler
        go()
        Dim finished As Boolean = WaitFor(Function() done, seconds)
        RemoveHandler page.WebBrowser1.DocumentCompleted, handler
        Return finished
    End Function

    Private Shared Function Go(page As PelvaTro.browser, address As String) As Boolean
        page.ComboBox1.Text = address
        Return Load(page, Sub() page.Button5.PerformClick())
    End Function

    Private Shared Sub Click(control As Control)
        ' PictureBox has no PerformClick, so its protected OnClick is called through reflection to
        ' raise the Click event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub GoingToAnAddressLoadsItAndShowsTheAddressReached()
        Dim page As PelvaTro.browser = Start()
        Assert.True(Go(page, "127.0.0.1/a.html"))
        Assert.Equal("http://127.0.0.1/a.html", page.ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub ALoadedPageGivesItsTabTheTitleAndTheSitesIcon()
        Dim page As PelvaTro.browser = Start()
        ' This is the image count before the load. The new icon is appended, so its index equals
        ' this count, for example 2 when two images were there.
        Dim icons As Integer = Forms.Form1.ImageList1.Images.Count
        Assert.True(Go(page, "127.0.0.1/a.html"))
        Assert.Equal("Title of /a.html", Forms.Form1.TabControl1.SelectedTab.Text)
        Assert.Equal(icons + 1, Forms.Form1.ImageList1.Images.Count)
        Assert.Equal(icons, Forms.Form1.TabControl1.SelectedTab.ImageIndex)
        ' More pages from the same host still get their icons.
        Assert.True(Go(page, "127.0.0.1/b.html"))
        Assert.True(Go(page, "127.0.0.1/c.html"))
        Assert.Equal(icons + 3, Forms.Form1.ImageList1.Images.Count)
    End Sub

    <Fact>
    Public Sub TheStatusBarFollowsTheLoad()
        Dim page As PelvaTro.browser = Start()
        page.ComboBox1.Text = "127.0.0.1/slow.html"
        ' Clicked directly instead of through Go, so the status can be read before the load
        ' finishes.
        page.Button5.PerformClick()
        Assert.Equal(0, page.ToolStripProgressBar1.Value)
        ' Starting a load reports Loading and zero progress at once, before the fetch runs on
        ' another thread.
        Assert.Equal("Loading http://127.0.0.1/slow.html", page.ToolStripStatusLabel1.Text)
        Assert.True(WaitFor(Function() page.ToolStripProgressBar1.Value = 100))
        Assert.Equal("Done", page.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub BackAndForwardFollowTheHistory()
        Dim page As PelvaTro.browser = Start()
        Go(page, "127.0.0.1/a.html")
        Go(page, "127.0.0.1/b.html")
        ' PictureBox1 goes back from b to a, then PictureBox2 goes forward to b again; the history
        ' index drops from 1 to 0 and returns to 1.
        Assert.True(Load(page, Sub() Click(page.PictureBox1)))
        Assert.Equal("http://127.0.0.1/a.html", page.ComboBox1.Text)
        Assert.True(Load(page, Sub() Click(page.PictureBox2)))
        Assert.Equal("http://127.0.0.1/b.html", page.ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub RefreshLoadsThePageAgainAndStopEndsALoad()
        Dim page As PelvaTro.browser = Start()
        Go(page, "127.0.0.1/c.html")
        ' Read after the first fetch, so a refresh must add exactly one hit.
        Dim hits As Integer = PageTests.Hits("/c.html")
        Assert.True(Load(page, Sub() page.ToolStripMenuItem1.PerformClick()))
        Assert.Equal(hits + 1, PageTests.Hits("/c.html"))
        ' Stop makes the slow load stale. Finish drops it when the page arrives after two seconds,
        ' so no DocumentCompleted comes within the four-second wait.
        Assert.False(Load(page, Sub()
                                    page.ComboBox1.Text = "127.0.0.1/slow.html"
                                    page.Button5.PerformClick()
                                    page.ToolStripMenuItem2.PerformClick()
                                End Sub, 4))
        Assert.Equal("Title of /c.html", Forms.Form1.TabControl1.SelectedTab.Text)
    End Sub

    <Fact>
    Public Sub EachSitesItemAsksForItsAddressAndEndsOnTheErrorPage()
        Dim page As PelvaTro.browser = Start()
        Dim items As New List(Of ToolStripMenuItem)
        For Each group As ToolStripMenuItem In page.SitesToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)()
            ' Every item of each Sites group is collected, apart from the home page item.
            If group IsNot page.HomePageToolStripMenuItem Then items.AddRange(group.DropDownItems.OfType(Of ToolStripMenuItem)())
        Next
        Dim asked As New List(Of String)
        Dim handler As WebBrowserNavigatingEventHandler = Sub(s, e) asked.Add(e.Url.Host)
        AddHandler page.WebBrowser1.Navigating, handler
        For Each item As ToolStripMenuItem In items
            Assert.True(Load(page, Sub() item.PerformClick()))
            ' The title comes from the error page that Fetch builds when a request fails; the test
            ' expects every site to end there.
            Assert.Equal("This page could not be shown", Forms.Form1.TabControl1.SelectedTab.Text)
        Next
        ' The hosts are listed in menu order, and a host linked from two groups appears twice.
        Assert.Equal({"www.google.com", "www.bing.com", "www.yahoo.com", "www.twitter.com", "www.facebook.com", "torrentz.in", "thepiratebay.sx", "bitsnoop.com",
                      "www.youtubeinmp4.com", "www.4shared.com", "www.filecrop.com", "www.facebook.com", "www.twitter.com", "www.project-site.example"}, asked)
    End Sub

    <Fact>
    Public Sub HomePageGoesToTheHomePageSetting()
        Dim page As PelvaTro.browser = Start()
        ' The setting changes after the page is up, so the item must read it when clicked.
        Settings.Homepage = "http://127.0.0.1/home.html"
        Assert.True(Load(page, Sub() page.HomePageToolStripMenuItem.PerformClick()))
        Assert.Equal("http://127.0.0.1/home.html", page.ComboBox1.Text)
    End Sub
End Class
