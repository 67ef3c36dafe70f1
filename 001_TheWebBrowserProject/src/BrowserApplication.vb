Imports Awesomium.Windows.Forms
Imports Microsoft.Win32
Imports Awesomium.Core

Partial Public Class BrowserApplication
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Private, unlike the other fields, so only this class can reach the page view. WithEvents
    ''' lets Handles clauses bind to its events, and assigning a new control here moves those
    ''' handlers to it.
    ''' </summary>
    Private WithEvents WebControl As Awesomium.Windows.Forms.WebControl

    ''' <summary>Returns the page view, for the forms that read or reload this tab's page.</summary>
    Public Function getGWBHook() As Awesomium.Windows.Forms.WebControl
        Return WebControl
    End Function

    ''' <summary>
    ''' Gives the address to load for what the user asked for: "loading" is the new tab page, a
    ''' rooted path is a local file, and an address with no scheme gets http://.
    ''' </summary>
    Public Shared Function returnAddress(ByVal address As String) As String
        ' The new tab page sits in a "Super Web" folder in the parent of the Documents folder. For
        ' example, C:\Users\a\Documents gives C:\Users\a\Super Web\new_tab.html. That path is
        ' rooted, so it then falls through to the file URI step below.
        If address = "loading" Then address = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\new_tab.html"
        ' Any address containing "://" anywhere, or starting with "file:", is returned exactly as
        ' given. Both tests always run, because Or does not short-circuit.
        If address.Contains("://") Or address.StartsWith("file:") Then Return address
        If IO.Path.IsPathRooted(address) Then Return New Uri(IO.Path.GetFullPath(address.Replace("\", IO.Path.DirectorySeparatorChar))).ToString
        Return "http://" & address
    End Function

    ''' <summary>An address that does not parse leaves the page as it is and says so.</summary>
    Public Sub Navigate(ByVal address As String)
        ' The parsed address is kept in TryCreateUri and the outcome in hasUriMakingFailed. Only
        ' an absolute URI is accepted. The text in the status message is what the caller passed,
        ' not the expanded address.
        hasUriMakingFailed = Not Uri.TryCreate(returnAddress(address), UriKind.Absolute, TryCreateUri)
        If hasUriMakingFailed Then
            StatusText1.Text = "Super Web could not open " & address
        Else
            ' Setting Source starts the load. The LoadingFrame, LoadingFrameComplete and
            ' LoadingFrameFailed handlers below then report its progress.
            WebControl.Source = TryCreateUri
        End If
    End Sub

    Private Sub BrowserApplication_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The first page is loaded only once the control's Load event fires, so firstPlaceToGoTo
        ' must already be set when the tab is created.
        Navigate(firstPlaceToGoTo)
    End Sub

    ''' <summary>Enter opens the text in this tab by History.Link_Click's rule: an address, or else a search term.</summary>
    Private Sub WaterMarkTextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles WaterMarkTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops Enter from also reaching the text box, which would otherwise
            ' beep or insert text.
            e.SuppressKeyPress = True
            Dim typed As String = WaterMarkTextBox1.Text
            Dim firstPart As String() = typed.Split(" ")
            ' And binds tighter than Or, so this reads as (has a dot and no space) Or (first word
            ' has ":/" or ":\"). "example.com" is opened, "what is 3.5" is searched, and "C:\my
            ' docs\a.html" is opened because its first word "C:\my" contains ":\". Split always
            ' returns at least one element, so firstPart(0) exists even for empty text.
            If typed.Contains(".") And Not typed.Contains(" ") And Not typed.Contains(" .") And Not typed.Contains(". ") Or firstPart(0).Contains(":/") Or firstPart(0).Contains(":\") Then
                Navigate(typed)
            Else
                ' A search is logged with the typed text as both the address and the title, unless
                ' private mode is on. The page actually loaded is History.searchAddress's result,
                ' and it is logged again when it completes.
                If Not UserSettings.privateMode Then TWBPHistory.AddHistoryItem(New TWBPHistoryItem(typed, "Search term: " & typed, TWBPHistory.returnTimeString))
                Navigate(History.searchAddress(typed))
            End If
        End If
    End Sub

    Private Sub WebControl_LoadingFrame(ByVal sender As Object, ByVal e As LoadingFrameEventArgs) Handles WebControl.LoadingFrame
        ' This fires for each frame a page loads, so the status line shows whichever frame started
        ' last.
        StatusText1.Text = "Loading " & e.Url.ToString
    End Sub

    Private Sub WebControl_LoadingFrameComplete(ByVal sender As Object, ByVal e As FrameEventArgs) Handles WebControl.LoadingFrameComplete
        ' The address is read from Source rather than e.Url, so it is always the tab's own
        ' address. This handler runs for every completed frame, and each run rewrites the address
        ' box and tab title. Unless private mode is on, each run also adds a history entry. weburl
        ' and webtit are what TopSites, sharing, translating, compatibility mode and the home page
        ' setting later use.
        weburl = WebControl.Source.ToString
        webtit = WebControl.Title
        WaterMarkTextBox1.Text = weburl
        associatedTab.TabTitle = webtit
        StatusText1.Text = ""
        If Not UserSettings.privateMode Then
            TWBPHistory.AddHistoryItem(New TWBPHistoryItem(weburl, webtit, TWBPHistory.returnTimeString))
        End If
    End Sub

    Private Sub WebControl_LoadingFrameFailed(ByVal sender As Object, ByVal e As LoadingFrameFailedEventArgs) Handles WebControl.LoadingFrameFailed
        ' A failed load changes only the status line. weburl, webtit and the address box keep the
        ' last completed page.
        StatusText1.Text = "Super Web could not open " & e.Url.ToString
    End Sub

    ''' <summary>The find bar's colours, as NewTabButton keeps its own: idle until the pointer enters.</summary>
    Private findTopColour As Color = ColorTranslator.FromHtml(UserSettings.bgTabHex1)
    Private findBottomColour As Color = ColorTranslator.FromHtml(UserSettings.bgTabHex2)
    ''' <summary>The window's bounds before the mini browser shrank it.</summary>
    Private Shared normalBounds As Rectangle

    Private Sub WebControl_ShowCreatedWebView(ByVal sender As Object, ByVal e As ShowCreatedWebViewEventArgs) Handles WebControl.ShowCreatedWebView
        ' A page asking for a new window either opens its target in a new tab or, while pop-ups
        ' are not yet allowed, shows Panel4 with the target address.
        If allowPopups Then
            MainApplication.TabContainer.AddTab(e.TargetURL.ToString, True)
        Else
            url.Text = e.TargetURL.ToString
            Panel4.Visible = True
        End If
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        ' Setting allowPopups here means that later requests skip Panel4 and go straight to new
        ' tabs through the check in WebControl_ShowCreatedWebView.
        allowPopups = True
        MainApplication.TabContainer.AddTab(url.Text, True)
        Panel4.Visible = False
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox9.Click
        ' Dismissing the bar leaves allowPopups unchanged, so the next request shows the bar
        ' again.
        Panel4.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click, PictureBox7.Click
        ' Panel2 is the update bar that CheckForUpdates shows. Button1 and its close picture both
        ' hide it.
        Panel2.Visible = False
    End Sub

    Private Sub WebControl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WebControl.Click
        ' Clicking the page gives it keyboard focus, so typing and scrolling go to the page and
        ' not to the address box.
        WebControl.Focus()
    End Sub

    Private Sub WebControl_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles WebControl.MouseClick
        ' The menu is positioned with e.Location, which is relative to WebControl, so it opens at
        ' the pointer.
        If e.Button = MouseButtons.Right Then ContextMenuStrip3.Show(WebControl, e.Location)
    End Sub

    ''' <summary>The tab preview hides once the pointer is on the page, as History's does.</summary>
    Private Sub WebControl_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles WebControl.MouseEnter, PictureBox7.MouseLeave
        MainApplication.PictureBox1.Visible = False
    End Sub

    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Panel1.MouseEnter
        MainApplication.PictureBox1.Visible = False
        ' While the pointer is over the find bar it is painted in the active tab colours. Refresh
        ' forces Panel1_Paint to run at once with the new pair.
        findTopColour = ColorTranslator.FromHtml(UserSettings.tabHex1)
        findBottomColour = ColorTranslator.FromHtml(UserSettings.tabHex2)
        Panel1.Refresh()
    End Sub

    Private Sub Panel1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Panel1.MouseLeave
        ' The idle colours are re-read from UserSettings on every leave, so a theme change reaches
        ' the find bar the next time the pointer leaves it.
        findTopColour = ColorTranslator.FromHtml(UserSettings.bgTabHex1)
        findBottomColour = ColorTranslator.FromHtml(UserSettings.bgTabHex2)
        Panel1.Refresh()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel1.Paint
        MainApplication.drawGradient(e.Graphics, Panel1, findTopColour, findBottomColour)
    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel2.Paint, Panel4.Paint
        ' sender is whichever of Panel2 or Panel4 is painting, so one handler paints both bars.
        ' The colours are read on every paint.
        MainApplication.drawGradient(e.Graphics, sender, ColorTranslator.FromHtml(UserSettings.bgTabHex1), ColorTranslator.FromHtml(UserSettings.bgTabHex2))
    End Sub

    Private Sub ToolStrip1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles ToolStrip1.Paint
        MainApplication.drawElementBorder(e.Graphics, ToolStrip1, False, False, False, True)
    End Sub

    Private Sub Panel2_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Panel2.Resize
        ' This keeps the close picture 8 pixels from the bar's right edge. For example, a 600-wide
        ' bar with a 16-wide picture gives Left = 576.
        PictureBox7.Left = Panel2.Width - PictureBox7.Width - 8
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem13.Click
        ' The menu opens at x 0 and y equal to the toolbar's height, which is directly under the
        ' toolbar.
        ContextMenuStrip1.Show(ToolStrip1, 0, ToolStrip1.Height)
    End Sub

    Private Sub ToolStripSeparator8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripSeparator8.Click
        ContextMenuStrip1.Close()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        WebControl.Reload(False)
    End Sub

    Private Sub HistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryToolStripMenuItem.Click
        MainApplication.TabContainer.AddTab(New History, True)
    End Sub

    Private Sub TopSitesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TopSitesToolStripMenuItem.Click
        ' TopSites is filled from the last completed load, not from what is typed in the address
        ' box.
        TopSites.Show()
        TopSites.TextBox1.Text = weburl
        TopSites.TextBox2.Text = webtit
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FindToolStripMenuItem.Click
        Panel1.Visible = True
        ' Focusing TextBox1 lets the user type the search straight away. Every keystroke then
        ' searches, through TextBox1_TextChanged.
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged, Button3.Click
        ' The search reruns on every change to the text and on each Button3 click, with
        ' CheckBox1's state as the second argument. Whatever Find returns is shown followed by "
        ' matches".
        Label1.Text = WebControl.Find(TextBox1.Text, CheckBox1.Checked) & " matches"
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Clearing the text raises TextChanged, so one more search runs with an empty string
        ' before the bar hides.
        TextBox1.Text = ""
        Panel1.Visible = False
    End Sub

    ''' <summary>A preview needs a printer to lay the pages out on, so with none a notice says so.</summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintToolStripMenuItem.Click
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MainApplication.notifyUser("Super Web cannot print: no printer is installed.", ToolTipIcon.Error, "", Nothing, "", -1)
            Exit Sub
        End If
        ' The snapshot is the page view at its current size. Only what is on screen is captured,
        ' not the whole page.
        Dim page As New Bitmap(WebControl.Width, WebControl.Height)
        WebControl.DrawToBitmap(page, WebControl.ClientRectangle)
        Dim document As New Printing.PrintDocument With {.DocumentName = webtit}
        ' The image is drawn unscaled at the top-left corner of the margins. HasMorePages is never
        ' set, so the preview always has one page.
        AddHandler document.PrintPage, Sub(s, pe) pe.Graphics.DrawImage(page, pe.MarginBounds.Location)
        Using preview As New PrintPreviewDialog With {.Document = document}
            preview.ShowDialog()
        End Using
    End Sub

    Private Sub SaveWebpageAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveWebpageAsToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog = DialogResult.OK Then
            Using client As New Net.WebClient
                ' The address is fetched again into the chosen file. What is saved is the server's
                ' response, not the page as rendered or changed by scripts. The call blocks until
                ' the download finishes.
                client.DownloadFile(WebControl.Source, SaveFileDialog2.FileName)
            End Using
        End If
    End Sub

    Private Sub OpenHTMLFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenHTMLFileToolStripMenuItem.Click
        Using dialog As New OpenFileDialog With {.Filter = "HTML files|*.html;*.htm"}
            ' A chosen file name is a rooted path, so returnAddress turns it into a file URI.
            If dialog.ShowDialog = DialogResult.OK Then Navigate(dialog.FileName)
        End Using
    End Sub

    Private Sub PasteSpecialToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteSpecialToolStripMenuItem.Click
        Navigate(Clipboard.GetText)
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem9.Click, Label2.Click
        ' The zoom label is also the reset button: clicking it sets 100% and hides it.
        WebControl.Zoom = 100
        Label2.Visible = False
    End Sub

    ''' <summary>An empty or cancelled answer leaves the zoom as it is.</summary>
    Private Sub CustomToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CustomToolStripMenuItem.Click
        ' The box opens showing the current zoom. InputBox gives an empty string on cancel, which
        ' IsNumeric rejects.
        Dim percent = InputBox("Zoom, in percent:", "Zoom", WebControl.Zoom)
        If IsNumeric(percent) Then
            ' CInt rounds fractional answers to the nearest even integer on a tie, so "12.6" gives
            ' 13 and "12.5" gives 12.
            WebControl.Zoom = CInt(percent)
            Label2.Text = WebControl.Zoom & "%"
            ' The label appears only while the zoom is not 100, so it marks a non-default zoom.
            Label2.Visible = WebControl.Zoom <> 100
        End If
    End Sub

    ''' <summary>Each share item's Tag is the social window's kind of share.</summary>
    Private Sub Share_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FacebookToolStripMenuItem.Click, GooglePlusToolStripMenuItem.Click, TwitterToolStripMenuItem.Click, ToolStripMenuItem10.Click, ToolStripMenuItem11.Click, ToolStripMenuItem12.Click
        ' The late-bound Tag read works with any sender. The share kind and the last completed
        ' page are stored in My.Settings before the window opens. Only the "tweets" kind also
        ' passes the page's selected text.
        My.Settings.soc = sender.Tag
        My.Settings.curtit = webtit
        My.Settings.cururl = weburl
        If My.Settings.soc = "tweets" Then MainApplication.selectionText = WebControl.SelectedText
        Dim window As New social
        ' A new window is created for each click, so several can be open at once.
        window.Show()
    End Sub

    Private Sub ToolStripMenuItem27_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem27.Click
        My.Settings.cururl = weburl
        Dim window As New trans
        window.Show()
    End Sub

    Private Sub CompatiabilityModeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CompatiabilityModeToolStripMenuItem.Click
        ' The compatibility form's own browser loads the last completed address, not the text in
        ' the address box.
        read.Show()
        read.WebBrowser1.Navigate(weburl)
    End Sub

    Private Sub TaskManagerToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TaskManagerToolStripMenuItem1.Click
        tmger.Show()
    End Sub

    Private Sub MiniBrowserToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MiniBrowserToolStripMenuItem.Click
        ' TopMost doubles as the mini browser flag. Entering saves the bounds, pins the window and
        ' resizes it to 480 by 360 in place. Leaving restores the saved bounds. normalBounds is
        ' Shared, so every tab shares the one saved rectangle.
        If MainApplication.TopMost Then
            MainApplication.TopMost = False
            MainApplication.Bounds = normalBounds
        Else
            normalBounds = MainApplication.Bounds
            MainApplication.TopMost = True
            MainApplication.Size = New Size(480, 360)
        End If
    End Sub

    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FullScreenToolStripMenuItem.Click
        ' A missing border doubles as the full-screen flag. Leaving full screen always returns to
        ' a normal window, even if it was maximised before.
        If MainApplication.FormBorderStyle = FormBorderStyle.None Then
            MainApplication.FormBorderStyle = FormBorderStyle.Sizable
            MainApplication.WindowState = FormWindowState.Normal
        Else
            MainApplication.FormBorderStyle = FormBorderStyle.None
            MainApplication.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub ClearRecentlyClosedTabsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearRecentlyClosedTabsToolStripMenuItem.Click
        ' This clears the recently closed lists in every open browser tab, not only this one, by
        ' matching tabs whose tpName is "BrowserApplication".
        For Each open In MainApplication.TabContainer.TabCollection.Where(Function(t) t.tpName = "BrowserApplication")
            DirectCast(open.associatedInstance, BrowserApplication).recentlyClosedURLs = ""
            DirectCast(open.associatedInstance, BrowserApplication).recentlyClosedTitles = ""
        Next
    End Sub

    Private Sub ResetSuperWebToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetSuperWebToolStripMenuItem.Click
        If MsgBox("Reset all Super Web settings to their defaults?", MsgBoxStyle.OkCancel, "Reset Super Web") = MsgBoxResult.Ok Then
            ' The reset runs only after OK. The notice shows for 5000, the same value the other
            ' confirmations pass.
            My.Settings.Reset()
            MainApplication.notifyUser("Super Web's settings have been reset.", ToolTipIcon.Info, "", Nothing, "", 5000)
        End If
    End Sub

    Private Sub ThemesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ThemesToolStripMenuItem.Click
        Using dialog As New ColorDialog
            If dialog.ShowDialog = DialogResult.OK Then
                ' Only the first background colour changes. Panels that read it while painting
                ' pick it up when MainApplication.Refresh repaints them.
                UserSettings.bgTabHex1 = ColorTranslator.ToHtml(dialog.Color)
                My.Settings.Save()
                MainApplication.Refresh()
            End If
        End Using
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Using dialog As New Form With {.Text = "Settings", .Size = New Size(420, 420), .StartPosition = FormStartPosition.CenterParent}
            ' The grid edits My.Settings directly, so changes take effect as they are made. The
            ' settings are saved however the dialog is closed.
            dialog.Controls.Add(New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = My.Settings})
            dialog.ShowDialog()
        End Using
        My.Settings.Save()
    End Sub

    Private Sub GoToHomePageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GoToHomePageToolStripMenuItem.Click
        Navigate(UserSettings.homePage)
    End Sub

    Private Sub SetThisPageAsHomePageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SetThisPageAsHomePageToolStripMenuItem.Click
        ' The home page becomes the last completed address, not the text in the address box.
        UserSettings.homePage = weburl
        My.Settings.Save()
        MainApplication.notifyUser("This page is now your home page.", ToolTipIcon.Info, "", Nothing, "", 5000)
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpToolStripMenuItem.Click, SuperWebHelpToolStripMenuItem.Click
        ' Both help menu items share this handler, and it opens the help page in a new tab.
        MainApplication.TabContainer.AddTab("http://www.superweb.example/help", True)
    End Sub

    Private Sub FeedbackToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FeedbackToolStripMenuItem.Click
        MainApplication.TabContainer.AddTab("http://www.superweb.example/feedback", True)
    End Sub

    Private Sub ReportAProblemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReportAProblemToolStripMenuItem.Click
        MainApplication.TabContainer.AddTab("http://www.superweb.example/report", True)
    End Sub

    Private Sub SuperWebStoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SuperWebStoreToolStripMenuItem.Click
        MainApplication.TabContainer.AddTab("http://www.superweb.example/store", True)
    End Sub

    ''' <summary>
    ''' LinkLabel9 on the update bar shares this handler with the menu item.
    ''' </summary>
    Private Sub UpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdatesToolStripMenuItem.Click, LinkLabel9.LinkClicked
        MainApplication.TabContainer.AddTab("http://www.superweb.example/updates", True)
    End Sub

    ''' <summary>
    ''' Button4 on the update bar opens the download page in the same way as the menu item.
    ''' </summary>
    Private Sub ForceUpdateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ForceUpdateToolStripMenuItem.Click, Button4.Click
        MainApplication.TabContainer.AddTab("http://www.superweb.example/download", True)
    End Sub

    ''' <summary>
    ''' The newest version number is read from UserSettings.updateURL. A newer one than this
    ''' program's shows the update bar; otherwise, or when it cannot be read, a notice says so.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Try
            Using client As New Net.WebClient
                Dim newest As New Version(client.DownloadString(UserSettings.updateURL).Trim)
                If newest > My.Application.Info.Version Then
                    mes.Text = "Super Web " & newest.ToString & " is available."
                    Panel2.Visible = True
                Else
                    MainApplication.notifyUser("Super Web is up to date.", ToolTipIcon.Info, "", Nothing, "", 5000)
                End If
            End Using
        Catch ex As Exception
            MainApplication.notifyUser("Super Web could not check for updates: " & ex.Message, ToolTipIcon.Error, "", Nothing, "", -1)
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' This closes the main window itself, not just this tab.
        MainApplication.Close()
    End Sub
End Class
