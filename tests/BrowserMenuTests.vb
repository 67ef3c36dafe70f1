Imports System.IO
Imports Awesomium.Windows.Forms
Imports Browser = The_Web_Browser_Project

''' <summary>BrowserApplication's menus, bars and their handlers, as MainApplication opens it.</summary>
<Collection("Windows")>
Public Class BrowserMenuTests
    Implements IDisposable

    Private ReadOnly main As Browser.MainApplication
    Private ReadOnly page As Browser.BrowserApplication
    Private ReadOnly local As String = Path.Combine(data, "fruit.html")

    Sub New()
        WriteDataFolder()
        ' The page text holds "apple" three times regardless of case, but only twice in lower
        ' case. The stub leaves the link's text out of the page text, so "Pop-up" is not searched.
        ' The target="_blank" link is used to test pop-ups.
        File.WriteAllText(local, "<html><head><title>Fruit</title></head><body><p>apple Apple apple pear</p><a href=""new_tab.html"" target=""_blank"">Pop-up</a></body></html>")
        main = Browser.My.MyProject.Forms.MainApplication
        main.Show()
        ' MainApplication_Load opens the one "loading" tab, so the constructor waits for it before
        ' taking that tab's page as the page under test.
        Pump(Function() main.TabContainer.TabCollection.Count = 1)
        page = main.TabContainer.TabCollection(0).associatedInstance
        page.Navigate(local)
        ' The stub raises its load events from a timer after Navigate has returned. So the title,
        ' read from the file's title element, is waited for and not checked at once.
        Pump(Function() page.webtit = "Fruit")
    End Sub

    ''' <summary>
    ''' Every open form is disposed, so the next test gets a new MainApplication from My.Forms.
    ''' Reset returns the settings to their defaults, so one test's saved choices cannot reach
    ''' another test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            open.Dispose()
        Next
        Browser.My.Settings.Reset()
    End Sub

    ''' <summary>
    ''' AddTab with an address gives the new tab that address as its title, so this shows what
    ''' address a menu item opened.
    ''' </summary>
    Private ReadOnly Property LastTabTitle As String
        Get
            Return main.TabContainer.TabCollection.Last.TabTitle
        End Get
    End Property

    <Fact>
    Public Sub MenuOpensHistoryTopSitesAndThisPagesWindows()
        page.ToolStripMenuItem13.PerformClick()
        Assert.True(page.ContextMenuStrip1.Visible)
        page.ToolStripSeparator8.PerformClick()
        Assert.False(page.ContextMenuStrip1.Visible)
        page.HistoryToolStripMenuItem.PerformClick()
        ' History opens as a page in a new tab, and AddTab copies the page's tpName to the tab.
        Assert.Equal("History", main.TabContainer.TabCollection.Last.tpName)
        page.TopSitesToolStripMenuItem.PerformClick()
        Assert.True(Browser.My.MyProject.Forms.TopSites.Visible)
        Assert.Equal(page.weburl, Browser.My.MyProject.Forms.TopSites.TextBox1.Text)
        main.selectionText = ""
        ' Each share item stores its kind in soc and the page's address and title in cururl and
        ' curtit, then opens a social window. That window is disposed at the end of each pass, so
        ' Last finds the new one each time.
        For Each share In {(page.FacebookToolStripMenuItem, "fb"), (page.GooglePlusToolStripMenuItem, "g"), (page.TwitterToolStripMenuItem, "tweet"), (page.ToolStripMenuItem10, "fbw"), (page.ToolStripMenuItem11, "tweets"), (page.ToolStripMenuItem12, "sheet")}
            share.Item1.PerformClick()
            Assert.Equal(share.Item2, Browser.My.Settings.soc)
            Assert.Equal(page.weburl, Browser.My.Settings.cururl)
            Assert.Equal("Fruit", Browser.My.Settings.curtit)
            Dim window = Application.OpenForms.OfType(Of Browser.social).Last
            Dim view = window.Controls.OfType(Of WebControl).Single
            ' The social window's view gets its address on its own, so the loop waits for Source
            ' rather than checking it at once.
            Pump(Function() view.Source IsNot Nothing)
            window.Dispose()
        Next
        page.ToolStripMenuItem27.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of Browser.trans))
        page.CompatiabilityModeToolStripMenuItem.PerformClick()
        ' The compatibility window's WebBrowser1 is the WebBrowserView stub, which keeps the
        ' address it was sent to as its Url.
        Assert.Equal(page.weburl, Browser.My.MyProject.Forms.read.WebBrowser1.Url.ToString)
        page.TaskManagerToolStripMenuItem1.PerformClick()
        Assert.Equal(page.weburl, Browser.My.Settings.m)
    End Sub

    <Fact>
    Public Sub FindCountsMatchesWithAndWithoutCase()
        page.FindToolStripMenuItem.PerformClick()
        Assert.True(page.Panel1.Visible)
        page.TextBox1.Text = "apple"
        ' Setting the text alone is expected to count matches, without a button. The count ignores
        ' case: "apple", "Apple" and "apple" make 3.
        Assert.Equal("3 matches", page.Label1.Text)
        page.CheckBox1.Checked = True
        page.Button3.PerformClick()
        ' With case matching on, "Apple" is not counted. The matches left are at positions 0 and
        ' 12, so the label shows 2.
        Assert.Equal("2 matches", page.Label1.Text)
        page.Button2.PerformClick()
        Assert.False(page.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub CustomZoomTakesANumberAndIgnoresAnEmptyAnswer()
        ' zoomTo types the answer into the input box's only TextBox, presses OK, and runs the
        ' Custom item that opens the box.
        Dim zoomTo = Sub(answer As String) AnswerDialog(Sub(box)
                                                             AllControls(box).OfType(Of TextBox).Single.Text = answer
                                                             ClickButton(box, "OK")
                                                         End Sub, Sub() page.CustomToolStripMenuItem.PerformClick())
        ' An empty answer leaves the zoom at 100 and the zoom label hidden.
        zoomTo("")
        Assert.Equal(100, page.getGWBHook.Zoom)
        Assert.False(page.Label2.Visible)
        zoomTo("150")
        Assert.Equal(150, page.getGWBHook.Zoom)
        Assert.Equal("150%", page.Label2.Text)
        Assert.True(page.Label2.Visible)
        ' OnClick is protected, so Raise calls it by name. A click on the zoom label sets the zoom
        ' back to 100 and hides the label.
        Raise(page.Label2, "OnClick", EventArgs.Empty)
        Assert.Equal(100, page.getGWBHook.Zoom)
        Assert.False(page.Label2.Visible)
    End Sub

    <Fact>
    Public Sub SaveOpenPasteReloadAndPrintThePage()
        Dim saved = Path.Combine(data, "saved.html")
        AnswerDialog(Sub(box)
                         ' Among the file dialog's controls, the test takes the first editable
                         ' ComboBox as the file name field.
                         AllControls(box).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = saved
                         ClickButton(box, "Save")
                     End Sub, Sub() page.SaveWebpageAsToolStripMenuItem.PerformClick())
        ' The saved file must match the source file exactly, character for character.
        Assert.Equal(File.ReadAllText(local), File.ReadAllText(saved))
        AnswerDialog(Sub(box)
                         AllControls(box).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path.Combine(data, "new_tab.html")
                         ClickButton(box, "Open")
                     End Sub, Sub() page.OpenHTMLFileToolStripMenuItem.PerformClick())
        Pump(Function() page.webtit = "New Tab")
        Clipboard.SetText(local)
        page.PasteSpecialToolStripMenuItem.PerformClick()
        Pump(Function() page.webtit = "Fruit")
        ' The file is rewritten with a new title before the reload. The new title can only appear
        ' if the reload reads the file again.
        File.WriteAllText(local, "<html><head><title>Fruit again</title></head></html>")
        page.ToolStripMenuItem1.PerformClick()
        Pump(Function() page.webtit = "Fruit again")
        ' This machine has no printer, which the preview needs.
        page.PrintToolStripMenuItem.PerformClick()
        ' The print failure is reported through main's notice label, which notifyUser fills.
        Assert.Equal("Super Web cannot print: no printer is installed.", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub HomePageFullScreenAndMiniBrowser()
        page.SetThisPageAsHomePageToolStripMenuItem.PerformClick()
        ' Reload reads the saved settings back in, so the check proves the home page was saved and
        ' not only set in memory.
        Browser.My.Settings.Reload()
        Assert.Equal(page.weburl, Browser.UserSettings.homePage)
        page.Navigate(Path.Combine(data, "new_tab.html"))
        Pump(Function() page.webtit = "New Tab")
        page.GoToHomePageToolStripMenuItem.PerformClick()
        Pump(Function() page.webtit = "Fruit")
        page.FullScreenToolStripMenuItem.PerformClick()
        Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
        page.FullScreenToolStripMenuItem.PerformClick()
        Assert.Equal(FormBorderStyle.Sizable, main.FormBorderStyle)
        ' The size is kept so the test can check that leaving the mini browser restores it from
        ' the fixed 480 by 360.
        Dim normal = main.Size
        page.MiniBrowserToolStripMenuItem.PerformClick()
        Assert.True(main.TopMost)
        Assert.Equal(New Size(480, 360), main.Size)
        page.MiniBrowserToolStripMenuItem.PerformClick()
        Assert.False(main.TopMost)
        Assert.Equal(normal, main.Size)
    End Sub

    <Fact>
    Public Sub SettingsThemesAndResetAreSaved()
        ' With no settings file yet, a save writes out the settings left at their defaults too.
        For Each saved In Directory.GetFiles(profile, "user.config", SearchOption.AllDirectories)
            File.Delete(saved)
        Next
        Browser.My.Settings.Reload()
        AnswerDialog(Sub(box)
                         ' SelectedObject is typed as Object, so srchEngine is set through late
                         ' binding. Closing the box is expected to save the change.
                         AllControls(box).OfType(Of PropertyGrid).Single.SelectedObject.srchEngine = "ask"
                         box.Close()
                     End Sub, Sub() page.SettingsToolStripMenuItem.PerformClick())
        AnswerDialog(Sub(box) ClickButton(box, "OK"), Sub() page.ThemesToolStripMenuItem.PerformClick())
        Browser.My.Settings.Reload()
        Assert.Equal("ask", Browser.UserSettings.srchEngine)
        ' These two are still at their defaults, yet they must read back. This holds because
        ' MySettings' SettingsSaving handler writes every setting out with its value.
        Assert.Equal("http://www.google.com", Browser.UserSettings.homePage)
        Assert.Equal(Color.Black, ColorTranslator.FromHtml(Browser.UserSettings.bgTabHex1))
        ' Cancelling the confirmation must leave the saved choice as it is. Confirming restores
        ' the default "ggl".
        AnswerMessageBox(DialogResult.Cancel, Sub() page.ResetSuperWebToolStripMenuItem.PerformClick())
        Assert.Equal("ask", Browser.UserSettings.srchEngine)
        AnswerMessageBox(DialogResult.OK, Sub() page.ResetSuperWebToolStripMenuItem.PerformClick())
        Assert.Equal("ggl", Browser.UserSettings.srchEngine)
        Assert.Contains("reset", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub WebPageItemsOpenTheirPagesInNewTabs()
        For Each item In {(page.HelpToolStripMenuItem, "help"), (page.SuperWebHelpToolStripMenuItem, "help"), (page.FeedbackToolStripMenuItem, "feedback"), (page.ReportAProblemToolStripMenuItem, "report"), (page.SuperWebStoreToolStripMenuItem, "store"), (page.UpdatesToolStripMenuItem, "updates"), (page.ForceUpdateToolStripMenuItem, "download")}
            item.Item1.PerformClick()
            Assert.Equal("http://www.superweb.example/" & item.Item2, LastTabTitle)
        Next
    End Sub

    <Fact>
    Public Sub CheckForUpdatesNewerSameAndUnreadable()
        Dim newest = Path.Combine(data, "version.txt")
        ' A file URI stands in for the update address, so each check reads the version.txt written
        ' here.
        Browser.UserSettings.updateURL = New Uri(newest).ToString
        ' The test expects 16.5.0 to count as not newer than the running version.
        File.WriteAllText(newest, "16.5.0")
        page.CheckForUpdatesToolStripMenuItem.PerformClick()
        Assert.False(page.Panel2.Visible)
        Assert.Equal("Super Web is up to date.", main.Label1.Text)
        ' The trailing line break must not stop 16.6.1 from being read as newer.
        File.WriteAllText(newest, "16.6.1" & vbCrLf)
        page.CheckForUpdatesToolStripMenuItem.PerformClick()
        Assert.True(page.Panel2.Visible)
        Assert.Equal("Super Web 16.6.1 is available.", page.mes.Text)
        page.Button4.PerformClick()
        Assert.Equal("http://www.superweb.example/download", LastTabTitle)
        ' Button4's download tab became the selected tab, so the page is selected again before
        ' Button1 dismisses the update panel.
        main.TabContainer.SelectTab(page.associatedTab)
        page.Button1.PerformClick()
        Assert.False(page.Panel2.Visible)
        File.Delete(newest)
        page.CheckForUpdatesToolStripMenuItem.PerformClick()
        Assert.StartsWith("Super Web could not check for updates", main.Label1.Text)
    End Sub

    <Fact>
    Public Sub PopUpsAreBlockedUntilAllowed()
        Dim view = page.getGWBHook
        ' The stub sets each link's bounds only while painting. Without this Refresh no click can
        ' hit the link.
        view.Refresh()
        Dim clickLink = Sub()
                            ' Clicks go down the column at x 12 every 3 pixels, so the link is hit
                            ' wherever it was drawn. A line about 15 pixels high is hit several
                            ' times.
                            For y = 0 To view.Height Step 3
                                Raise(view, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 12, y, 0))
                            Next
                        End Sub
        clickLink()
        Assert.True(page.Panel4.Visible)
        ' The pop-up address resolves against fruit.html, so it points to new_tab.html in the same
        ' folder.
        Assert.EndsWith("/Super Web/new_tab.html", page.url.Text)
        Assert.Single(main.TabContainer.TabCollection)
        page.PictureBox9.Visible = True
        Raise(page.PictureBox9, "OnClick", EventArgs.Empty)
        Assert.False(page.Panel4.Visible)
        ' Pop-ups are still blocked, so these clicks show the notice again. Allowing pop-ups then
        ' opens the one pending pop-up, which makes exactly 2 tabs.
        clickLink()
        Raise(page.LinkLabel10, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(page.LinkLabel10.Links(0)))
        Assert.True(page.allowPopups)
        Assert.False(page.Panel4.Visible)
        Assert.Equal(2, main.TabContainer.TabCollection.Count)
        clickLink()
        Assert.False(page.Panel4.Visible)
        ' Each hit on the link now opens its own tab. A column of clicks hits it more than once,
        ' so only more than 2 tabs can be asserted.
        Assert.True(main.TabContainer.TabCollection.Count > 2)
    End Sub

    <Fact>
    Public Sub RightClickMenuClearClosedTabsAndExit()
        ' The point 300,300 is off the link, and the stub acts only on left clicks. The right
        ' click therefore reaches the page's own handler, which shows ContextMenuStrip3.
        Raise(page.getGWBHook, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 300, 300, 0))
        Assert.True(page.ContextMenuStrip3.Visible)
        ' Both lists are strings of entries that each end in "|", the form CloseTab appends.
        page.recentlyClosedURLs = "a|"
        page.recentlyClosedTitles = "A|"
        page.ClearRecentlyClosedTabsToolStripMenuItem.PerformClick()
        Assert.Equal("", page.recentlyClosedURLs & page.recentlyClosedTitles)
        page.ExitToolStripMenuItem.PerformClick()
        Assert.False(main.Visible)
    End Sub
End Class
