Imports System.IO
Imports System.Reflection
Imports Awesomium.Windows.Forms
Imports Browser = The_Web_Browser_Project

''' <summary>
''' The browser, driven through MainApplication's default instance on the data folder that the
''' setup writes.
''' </summary>
<Collection("Windows")>
Public Class BrowserTests
    Implements IDisposable

    ''' <summary>
    ''' The browser's default main form; every tab, page and hover control in the tests below is
    ''' reached through it.
    ''' </summary>
    Private ReadOnly main As Browser.MainApplication

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test and gives each one
    ''' fresh data files, empty history, private mode off and one settled tab.
    ''' </summary>
    Sub New()
        ' The data folder is written before the form is shown because the first tab opens
        ' new_tab.html from it, as the first test checks.
        WriteDataFolder()
        Browser.TWBPHistory.DeleteHistory()
        Browser.UserSettings.privateMode = False
        ' Going through My.MyProject.Forms gives the default instance; once Dispose has disposed
        ' it, the next access creates a new form.
        main = Browser.My.MyProject.Forms.MainApplication
        main.Show()
        ' The first page loads asynchronously, so messages are pumped, for at most five seconds,
        ' until exactly one tab exists and its title has arrived.
        Pump(Function() Tabs.Count = 1 AndAlso Tabs(0).TabTitle = "New Tab")
    End Sub

    ''' <summary>
    ''' Every open form is disposed, the main form included, so that the next test's default
    ''' instance starts from scratch.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied into a list first, because disposing a form removes it from that
        ' collection while it is being walked.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            open.Dispose()
        Next
        ' Settings that tests set, such as soc, curtit and cururl, are reset so that they don't
        ' carry over into the next test.
        Browser.My.Settings.Reset()
    End Sub

    ''' <summary>
    ''' The container's live list: index 0 is the first tab, and new tabs are appended after it.
    ''' </summary>
    Private ReadOnly Property Tabs As List(Of Browser.Tab)
        Get
            Return main.TabContainer.TabCollection
        End Get
    End Property

    Friend Function Page(ByVal index As Integer) As Browser.BrowserApplication
        ' DirectCast throws if the tab holds something other than a browser page, such as the
        ' History list that one test opens in a tab.
        Return DirectCast(Tabs(index).associatedInstance, Browser.BrowserApplication)
    End Function

    Friend Function NewTabButton() As Browser.NewTabButton
        ' Single throws unless the container holds exactly one FlowLayoutPanel and that panel
        ' holds exactly one NewTabButton.
        Return main.TabContainer.Controls.OfType(Of FlowLayoutPanel).Single.Controls.OfType(Of Browser.NewTabButton).Single
    End Function

    Private Function LocalPage(ByVal title As String, ByVal body As String) As String
        ' The file is named after the title, with spaces turned into underscores ("Local Page"
        ' gives Local_Page.html), and the full path is returned by assigning to the function name.
        LocalPage = Path.Combine(data, title.Replace(" ", "_") & ".html")
        ' WriteAllText overwrites any file of the same name, so tests can reuse a title.
        File.WriteAllText(LocalPage, "<html><head><title>" & title & "</title></head><body>" & body & "</body></html>")
    End Function

    ''' <summary>
    ''' Checks the start page, that the plus button adds a tab, selects it and shows only its page,
    ''' and that private mode changes which page a new tab opens.
    ''' </summary>
    <Fact>
    Public Sub StartsOnNewTabPageAndPlusOpensAnotherTab()
        Assert.Equal("New Tab", Page(0).getGWBHook.Title)
        Assert.EndsWith("/Super Web/new_tab.html", Page(0).weburl)
        ' The click handler is called directly; it ignores the sender, so Nothing is enough.
        NewTabButton.NewTabButton_Click(Nothing, EventArgs.Empty)
        Pump(Function() Tabs.Count = 2 AndAlso Tabs(1).TabTitle = "New Tab")
        Assert.Same(Tabs(1), main.TabContainer.selectedTab)
        Assert.False(Page(0).Visible)
        Assert.True(Page(1).Visible)
        Page(1).Navigate(LocalPage("Second", ""))
        Pump(Function() Tabs(1).TabTitle = "Second")
        ' With private mode on, the next new tab opens the private-mode page, whose title differs
        ' from "New Tab".
        Browser.UserSettings.privateMode = True
        NewTabButton.NewTabButton_Click(Nothing, EventArgs.Empty)
        Pump(Function() Tabs.Count = 3 AndAlso Tabs(2).TabTitle = "Browsing in Private Mode")
    End Sub

    ''' <summary>
    ''' Checks the address bar: a file path opens the file, words become a search, and both are
    ''' recorded in history only while private mode is off.
    ''' </summary>
    <Fact>
    Public Sub AddressBarOpensLocalFileAndRecordsVisitUnlessPrivate()
        ' A typed path with a space in it is read as a search term, so this one has none.
        Dim file = Path.Combine(Path.GetTempPath, "Local_Page.html")
        ' LocalPage writes into the data folder, whose path contains a space, so the page is
        ' copied into the temp folder under a name without one.
        IO.File.Copy(LocalPage("Local Page", "Hello"), file, True)
        Page(0).WaterMarkTextBox1.Text = file
        ' Raise calls the protected OnKeyDown, as if Enter had been pressed in the box.
        Raise(Page(0).WaterMarkTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Pump(Function() Tabs(0).TabTitle = "Local Page")
        ' After the page opens, the box shows the path rewritten as a file URI rather than as it
        ' was typed.
        Assert.Equal(New Uri(file).ToString, Page(0).WaterMarkTextBox1.Text)
        Assert.Equal("Local Page", Browser.TWBPHistory.HistoryCollection.Last.Name)
        Page(0).WaterMarkTextBox1.Text = "honey bees"
        Raise(Page(0).WaterMarkTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' A term with a space is searched; the tab's title is awaited as the search address, with
        ' the space encoded as "+".
        Pump(Function() Tabs(0).TabTitle = "http://www.google.com/search?q=honey+bees")
        ' A search is stored with the typed term as its URL and the name "Search term: " plus the
        ' term.
        Assert.Contains(Browser.TWBPHistory.HistoryCollection, Function(item) item.URL = "honey bees" And item.Name = "Search term: honey bees")
        Browser.UserSettings.privateMode = True
        ' The count is taken before the private search, so an unchanged count afterwards shows
        ' that nothing was recorded.
        Dim count = Browser.TWBPHistory.HistoryCollection.Length
        Page(0).WaterMarkTextBox1.Text = "wasps"
        Raise(Page(0).WaterMarkTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Pump(Function() Tabs(0).TabTitle = "http://www.google.com/search?q=wasps")
        Assert.Equal(count, Browser.TWBPHistory.HistoryCollection.Length)
    End Sub

    <Fact>
    Public Sub MissingFileAndBareAddress()
        ' A local path to a file that doesn't exist produces a failure message in the status text
        ' rather than a new title.
        Page(0).Navigate("/no/such/page.html")
        Pump(Function() Page(0).StatusText1.Text.StartsWith("Super Web could not open"))
        Page(0).Navigate("www.example.com")
        Pump(Function() Tabs(0).TabTitle = "http://www.example.com/")
    End Sub

    ''' <summary>
    ''' Checks that hovering a tab shows a preview only after the timer fires, and that closing a
    ''' tab records it in the remaining page.
    ''' </summary>
    <Fact>
    Public Sub HoverShowsPreviewAndClosingRemembersTheTab()
        main.TabContainer.AddTab(LocalPage("Second", ""), False)
        Pump(Function() Tabs.Count = 2 AndAlso Tabs(1).TabTitle = "Second")
        ' Entering the tab only starts Timer1; Tick forces one tick without waiting for the
        ' interval, and that tick shows the preview image.
        Raise(Tabs(1), "OnMouseEnter", EventArgs.Empty)
        Assert.True(main.Timer1.Enabled)
        Tick(main.Timer1)
        Assert.True(main.PictureBox1.Visible)
        Assert.NotNull(main.PictureBox1.Image)
        ' Closing appends the URL and title, each followed by "|", to the strings kept on the
        ' remaining page, so one closed tab gives "Second.html|" and "Second|".
        main.TabContainer.CloseTab(Tabs(1))
        Assert.Single(Tabs)
        Assert.Contains("Second.html|", Page(0).recentlyClosedURLs)
        Assert.Equal("Second|", Page(0).recentlyClosedTitles)
    End Sub

    ''' <summary>
    ''' Builds the history list from two stored days and checks that days are newest first, that
    ''' entries open or search, and that clearing empties the list.
    ''' </summary>
    <Fact>
    Public Sub HistoryListsByDayNewestFirstAndOpensOrSearches()
        Browser.TWBPHistory.DeleteHistory()
        ' Each time string is a day part and a clock part joined by a comma; the list groups
        ' entries under the day part.
        Browser.TWBPHistory.AddHistoryItem(New Browser.TWBPHistoryItem("www.old.example", "Old", "Monday 14 December 2026,09:00"))
        Browser.TWBPHistory.AddHistoryItem(New Browser.TWBPHistoryItem("cats", "Search term: cats", "Tuesday 15 December 2026,10:00"))
        Dim list As New Browser.History
        ' A visit recorded while the list is being built keeps the stored order, oldest first.
        Dim visited = False
        ' The flag limits this to the first row added, so exactly one extra visit is recorded
        ' while the rows are built.
        AddHandler list.Panel3.ControlAdded, Sub() If Not visited Then visited = True : Browser.TWBPHistory.AddHistoryItem(New Browser.TWBPHistoryItem("www.new.example", "New", "Tuesday 15 December 2026,11:00"))
        main.TabContainer.AddTab(list, True)
        ' Four rows are expected: the later day's header, its search entry, the earlier day's
        ' header and its entry; the visit added during the build is stored but not listed.
        Pump(Function() list.Panel3.Controls.Count = 4)
        Assert.Equal({"www.old.example", "cats", "www.new.example"}, Browser.TWBPHistory.HistoryCollection.Select(Function(item) item.URL))
        Dim rows = list.Panel3.Controls.Cast(Of Control).ToList
        Assert.Equal("Tuesday 15 December 2026", rows(0).Text)
        Assert.Equal("Monday 14 December 2026", rows(2).Text)
        ' The clickable link in an entry row is taken to be its one child with the hand cursor;
        ' Single throws if a row has none or several.
        Dim link = Function(row As Integer) rows(row).Controls.Cast(Of Control).Single(Function(c) c.Cursor Is Cursors.Hand)
        Raise(link(3), "OnClick", EventArgs.Empty)
        Pump(Function() Tabs.Count = 3 AndAlso Tabs(2).TabTitle = "http://www.old.example/")
        ' With the search engine set to "yho", a search-term entry is searched again at the Yahoo
        ' address instead of being opened as an address.
        Browser.UserSettings.srchEngine = "yho"
        Raise(link(1), "OnClick", EventArgs.Empty)
        Pump(Function() Tabs.Count = 4 AndAlso Tabs(3).TabTitle = "http://search.yahoo.com/search?p=cats")
        Assert.Contains(Browser.TWBPHistory.HistoryCollection, Function(item) item.Name = "Search term: cats" And item.URL = "cats")
        main.TabContainer.SelectTab(list.associatedTab)
        ' AnswerMessageBox clicks OK on the confirmation that Button1 raises and returns its text.
        Assert.StartsWith("Are you sure", AnswerMessageBox(DialogResult.OK, Sub() list.Button1.PerformClick()))
        Assert.Empty(Browser.TWBPHistory.HistoryCollection)
        Assert.True(list.bwd.Visible)
        Pump(Function() list.Panel3.Controls.Count = 0)
        ' The rows captured before clearing let the test check that they were disposed, not just
        ' removed.
        Assert.True(rows.All(Function(row) row.IsDisposed))
    End Sub

    ''' <summary>
    ''' Checks that history written to file reads back unchanged, including a name that contains a
    ''' comma, and the shape of the time string.
    ''' </summary>
    <Fact>
    Public Sub HistoryFileRoundTripAndTimeString()
        Browser.TWBPHistory.AddHistoryItem(New Browser.TWBPHistoryItem("http://a.example/", "A, with comma", "Monday 14 December 2026,09:00"))
        ' LoadHistory is a private shared method, so it is found and called through reflection.
        Dim loaded = DirectCast(GetType(Browser.TWBPHistory).GetMethod("LoadHistory", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing), Browser.TWBPHistoryItem())
        ' Each item's URL, name and time are joined into one string so that both order and content
        ' are compared.
        Assert.Equal(Browser.TWBPHistory.HistoryCollection.Select(Function(i) i.URL & i.Name & i.Time), loaded.Select(Function(i) i.URL & i.Name & i.Time))
        ' Splitting at the first comma only, into two parts, leaves the clock part whole; it must
        ' hold no further comma.
        Dim time = Browser.TWBPHistory.returnTimeString.Split({","c}, 2)
        Assert.Equal(Now.ToString("dddd d MMMM yyyy"), time(0))
        Assert.DoesNotContain(",", time(1))
    End Sub

    ''' <summary>
    ''' Checks the eight top-site slots: an empty address is rejected, a saved site writes its
    ''' image, settings and new-tab entry, and deleting clears them.
    ''' </summary>
    <Fact>
    Public Sub TopSitesListSaveAndDelete()
        Dim sites = Browser.My.MyProject.Forms.TopSites
        sites.Show()
        ' The list numbers sites from 1 while the ini keys run from 0, so "Top site #4" is key 3
        ' and image 3.jpg.
        Assert.Equal(8, sites.ListBox1.Items.Count)
        Assert.Equal("Top site #1: Google - www.google.com", sites.ListBox1.Items(0))
        Assert.Equal("Top site #4: (None)", sites.ListBox1.Items(3))
        sites.ListBox1.SelectedIndex = 3
        sites.TextBox1.Text = ""
        sites.Button2.PerformClick()
        ' The empty-field error appears in the main form's Panel1 rather than in a message box.
        Assert.True(main.Panel1.Visible)
        Assert.Contains("One of the text fields is empty", main.Label1.Text)
        sites.TextBox1.Text = LocalPage("Example", "")
        sites.TextBox2.Text = "Example"
        sites.Button2.PerformClick()
        ' Saving finishes asynchronously, so the test waits for the image file and then for the
        ' save form to close.
        Pump(Function() File.Exists(Path.Combine(data, "3.jpg")))
        Pump(Function() Not Application.OpenForms.OfType(Of Browser.TopSitesSave).Any)
        Assert.Equal("3=" & sites.TextBox1.Text, File.ReadAllText(Path.Combine(data, "topSites.ini")).Split({vbCrLf}, StringSplitOptions.None)(3))
        Assert.Contains("<img src=""3.jpg"" alt="""">Example</a>", File.ReadAllText(Path.Combine(data, "new_tab.html")))
        sites.ListBox1.SelectedIndex = 0
        sites.Button3.PerformClick()
        Assert.Equal("Top site #1: (None)", sites.ListBox1.Items(0))
        ' Deleting slot 0 leaves the key with an empty value while later lines are unchanged.
        Assert.StartsWith("0=" & vbCrLf & "1=www.bing.com", File.ReadAllText(Path.Combine(data, "topSites.ini")))
        Assert.DoesNotContain("Google", File.ReadAllText(Path.Combine(data, "new_tab.html")))
    End Sub

    ''' <summary>
    ''' For each network, checks the address the share window opens and that its menu, back and
    ''' forward buttons move between pages.
    ''' </summary>
    <Fact>
    Public Sub ShareOpensTheAddressForEachNetworkAndGoesBackAndForward()
        ' The address with its whole query string is one encoded value.
        Dim page = "http%3A%2F%2Fpage.example%2F%3Fa%3D1%26b%3D2"
        ' Each pair gives a soc value and the exact address the window is expected to open for it;
        ' the title and address come from settings.
        For Each share In {("fb", "https://www.facebook.com/sharer/sharer.php?u=" & page), ("g", "https://plus.google.com/share?url=" & page), ("tweet", "https://twitter.com/intent/tweet?text=Page+-+" & page), ("sheet", "https://twitter.com/intent/tweet?text="), ("fbw", "https://www.facebook.com/dialog/feed?_path=feed&app_id=YOUR_APP_ID&client_id=YOUR_APP_ID&redirect_uri=http://www.zaltalia.example%2Ffbpost_reply.php&display=popup&from_login=1&name=Page&link=" & page)}
            Browser.My.Settings.soc = share.Item1
            Browser.My.Settings.curtit = "Page"
            Browser.My.Settings.cururl = "http://page.example/?a=1&b=2"
            Dim window As New Browser.social
            window.Show()
            Dim view = window.Controls.OfType(Of WebControl).Single
            ' An empty title means the page has not loaded yet.
            Pump(Function() view.Title <> "")
            Assert.Equal(share.Item2, view.Source.AbsoluteUri)
            window.GooglePlusToolStripMenuItem.PerformClick()
            Pump(Function() view.Title.StartsWith("https://plus.google.com/"))
            window.ToolStripButton1.PerformClick()
            ' Back must return to the first address, compared in Uri.ToString form rather than as
            ' AbsoluteUri.
            Pump(Function() view.Title = New Uri(share.Item2).ToString)
            window.ToolStripButton2.PerformClick()
            Pump(Function() view.Title.StartsWith("https://plus.google.com/"))
            window.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Checks that translating without a language asks for one, and that choosing French opens the
    ''' translation window at Google's translate address.
    ''' </summary>
    <Fact>
    Public Sub TranslateShowsTranslationOrAsksForALanguage()
        Browser.My.Settings.cururl = "http://page.example/?a=1&b=2"
        Dim dialog As New Browser.trans
        dialog.Show()
        ' Without a language the dialog shows a message and stays open.
        Assert.Contains("Please select a language", AnswerMessageBox(DialogResult.OK, Sub() dialog.Button3.PerformClick()))
        Assert.True(dialog.Visible)
        dialog.ComboBox1.Text = "French"
        dialog.Button3.PerformClick()
        Assert.True(dialog.IsDisposed)
        Assert.True(Browser.My.MyProject.Forms.trawin.Visible)
        ' French becomes tl=fr, and the current address is percent-encoded as the u parameter.
        Assert.Equal("http://www.google.com/translate?hl=en&ie=UTF8&sl=auto&tl=fr&u=http%3A%2F%2Fpage.example%2F%3Fa%3D1%26b%3D2", Browser.My.MyProject.Forms.trawin.WebBrowser1.Url.AbsoluteUri)
    End Sub

    ''' <summary>
    ''' Checks that showing the manager stores the address of the page open in the read form,
    ''' disposes itself and leaves that form visible.
    ''' </summary>
    <Fact>
    Public Sub TaskManagerSavesAndReloadsTheCompatibilityPage()
        Browser.My.MyProject.Forms.read.Show()
        Browser.My.MyProject.Forms.read.WebBrowser1.Navigate("http://page.example/")
        Dim manager As New Browser.tmger
        manager.Show()
        ' Showing the manager is enough to dispose it; nothing is clicked.
        Assert.True(manager.IsDisposed)
        Assert.Equal("http://page.example/", Browser.My.Settings.m)
        Assert.True(Browser.My.MyProject.Forms.read.Visible)
    End Sub
End Class
