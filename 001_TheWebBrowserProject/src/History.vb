' Shows browsing history as a scrollable list in Panel3, newest first, with a header for each day
' part of an item's Time (the text before the first comma). Resizing, Button2 and clearing history
' all go through History_Resize, which resets scrolling and calls RefreshItems. The rebuild and
' scroll handlers each start a thread that only marshals back to the UI thread through Invoke, and
' flags keep one of each running at a time. CreateHeader and CreateItem share the running pixels
' offset, which calcScrollerSize then uses to size the scroll bar. Option Compare Text makes the =
' and <> string comparisons here case-insensitive.
Option Compare Text
Partial Public Class History
#Region "Initialization"
    Public tpName As String = "History"
    Public associatedTab As Tab
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        isIniting = False
    End Sub

    Private Sub History_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
#End Region
#Region "Create Items"
    ''' <summary>
    ''' Day text of the last header made in the current rebuild; "Monday,10:15" followed by
    ''' "Monday,09:00" gives one "Monday" header with two rows under it.
    ''' </summary>
    Private currentTimeString As String = ""
    ''' <summary>
    ''' Y offset in Panel3 for the next control: a header adds its height plus 5, and a row adds 19
    ''' plus 5, which is 24.
    ''' </summary>
    Private pixels As Integer = 0
    Private scrollPixels As Integer = 0
    ''' <summary>
    ''' Hover state shared by Panel_Over, Panel_Out and Panel_Paint.
    ''' </summary>
    Dim drawEyeCandy As Boolean = False
    Dim eyeCandyPanel As Object = Nothing
    ''' <summary>
    ''' Location of each header and row in creation order, grown by one slot per control.
    ''' </summary>
    Private originalLocations() As Point
    Private origLocsCounter As Integer = 0
    Dim initDone As Boolean = True
    ''' <summary>
    ''' Panel3's height at scroll value 0; ScrollHistory adds the scroll value to it.
    ''' </summary>
    Dim origPanelHeight As Integer = 0

    Dim isRefreshing As Boolean = False
    Dim isScrolling As Boolean = False
    Dim isIniting As Boolean = True
    ''' <summary>
    ''' Set by requests that arrive during a rebuild; any number of them collapse into a single
    ''' follow-up rebuild.
    ''' </summary>
    Dim refreshAgain As Boolean = False
    Private Sub RefreshItems()
        ' isIniting is cleared only after InitializeComponent, so Resize events raised while the
        ' designer sets sizes do not build the list. isRefreshing holds back a second rebuild,
        ' including one re-entered through DoEvents, until the running one ends.
        If isRefreshing = False And isIniting = False Then
            isRefreshing = True
            ' The thread only calls Invoke, so the rebuild itself runs on the UI thread while the
            ' worker waits for it.
            Dim newRefreshItemsThread As New Threading.Thread(AddressOf RefreshItemsThread)
            newRefreshItemsThread.Priority = Threading.ThreadPriority.Highest
            newRefreshItemsThread.Start()
        ElseIf isRefreshing Then
            refreshAgain = True
        End If
    End Sub
    Private Sub RefreshItemsThread()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf RefreshItemsThread))
        Else
            initDone = False
            ' Disposing a control removes it from Controls, so the loop walks an array snapshot
            ' instead of the live collection.
            For Each control As Control In Panel3.Controls.Cast(Of Control).ToArray()
                control.Dispose()
            Next
            Panel3.Controls.Clear()

            ' Resetting the offset places the first header at y 0.
            pixels = 0
            drawEyeCandy = False

            currentTimeString = ""
            origLocsCounter = 0
            ' A reversed copy lists the items newest first; the shared collection keeps its order
            ' while handlers that run mid-rebuild add to it or clear it.
            For Each itm As TWBPHistoryItem In TWBPHistory.HistoryCollection.Reverse().ToArray()
                ' Split(",") index 0 is the day text; CreateItem shows index 1 as the time.
                If itm.Time.Split(",").GetValue(0) <> currentTimeString Then
                    currentTimeString = itm.Time.Split(",").GetValue(0)
                    CreateHeader(currentTimeString)
                End If
                CreateItem(itm)
                ' DoEvents paints rows as they are added and handles input, which can re-enter
                ' RefreshItems or the hover handlers.
                Application.DoEvents()
            Next
            ' Sizing waits until every row is placed, because it reads the final pixels value.
            calcScrollerSize()
            initDone = True

            ' Cleared before the refreshAgain check so the follow-up call gets past the
            ' isRefreshing test.
            isRefreshing = False
            If refreshAgain Then
                refreshAgain = False
                RefreshItems()
            End If
        End If
    End Sub


    Private Sub CreateHeader(ByVal timeString As String)
        ' A statement that fails is skipped, and the header is still added if the later lines
        ' succeed.
        On Error Resume Next
        Dim dayLabel As New System.Windows.Forms.Label
        dayLabel.Text = timeString
        dayLabel.Font = New Font("Segoe UI", 16, FontStyle.Regular, GraphicsUnit.Pixel, 0)
        dayLabel.ForeColor = Color.Black
        dayLabel.BackColor = Color.White
        dayLabel.Location = New Point(0, pixels)
        Panel3.Controls.Add(dayLabel)

        pixels = pixels + dayLabel.Height + 5
        ReDim Preserve originalLocations(origLocsCounter)
        originalLocations(origLocsCounter) = dayLabel.Location
        origLocsCounter = origLocsCounter + 1
    End Sub
    Private Sub CreateItem(ByVal itm As TWBPHistoryItem)
        On Error Resume Next
        'Create a panel
        Dim hsItemBackground As New Panel
        AddHandler hsItemBackground.Paint, AddressOf Panel_Paint
        AddHandler hsItemBackground.MouseEnter, AddressOf Panel_Over
        AddHandler hsItemBackground.MouseLeave, AddressOf Panel_Out
        'Set its size
        hsItemBackground.Size = New Size(Me.Width - VScrollBar1.Width - 40, 19)

        'Create the time label
        Dim itmTime As New System.Windows.Forms.Label
        itmTime.AutoSize = True
        ' AlignItemTitleToRight finds this label and itmLink by these names.
        itmTime.Name = "itmTime"
        ' If Time has no comma, GetValue(1) raises an error that On Error Resume Next skips,
        ' leaving the label's text empty.
        itmTime.Text = itm.Time.Split(",").GetValue(1)
        itmTime.Font = New Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Pixel, 0)
        itmTime.ForeColor = Color.Gray
        itmTime.BackColor = Color.Transparent
        ' Integer division centres the label vertically in the 19 px row.
        itmTime.Location = New Point(0, (hsItemBackground.Height - itmTime.Height) \ 2)
        AddHandler itmTime.MouseEnter, AddressOf DrawEyeCandyLabel_Over
        AddHandler itmTime.MouseLeave, AddressOf DrawEyeCandyLabel_Out
        hsItemBackground.Controls.Add(itmTime)


        'Create the Link
        Dim itmLink As New System.Windows.Forms.Label
        itmLink.AutoSize = True
        itmLink.Name = "itmLink"
        itmLink.Text = itm.URL
        itmLink.Font = New Font("Segoe UI", 12, FontStyle.Underline, GraphicsUnit.Pixel, 0)
        itmLink.ForeColor = Color.Blue
        itmLink.BackColor = Color.Transparent
        ' The link starts at x 100 on the same line as the time.
        itmLink.Location = New Point(100, itmTime.Location.Y)
        itmLink.Cursor = Cursors.Hand
        AddHandler itmLink.MouseEnter, AddressOf DrawEyeCandyLabel_Over
        AddHandler itmLink.MouseLeave, AddressOf DrawEyeCandyLabel_Out
        AddHandler itmLink.Click, AddressOf Link_Click
        hsItemBackground.Controls.Add(itmLink)


        'Create the History item title
        Dim itmTitle As New System.Windows.Forms.Label
        itmTitle.AutoSize = True
        itmTitle.Text = itm.Name
        itmTitle.Font = New Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Pixel, 0)
        itmTitle.ForeColor = Color.Gray
        itmTitle.BackColor = Color.Transparent
        AddHandler itmTitle.MouseEnter, AddressOf DrawEyeCandyLabel_Over
        AddHandler itmTitle.MouseLeave, AddressOf DrawEyeCandyLabel_Out
        ' The title is placed each time its size changes; the handler reads Parent and the named
        ' sibling labels.
        AddHandler itmTitle.SizeChanged, AddressOf AlignItemTitleToRight
        hsItemBackground.Controls.Add(itmTitle)
        ' The title is drawn above the link wherever the two overlap.
        itmTitle.BringToFront()

        hsItemBackground.Location = New Point(20, pixels)
        Panel3.Controls.Add(hsItemBackground)

        'Add the Panel's height to the pixels value
        pixels = pixels + hsItemBackground.Height + 5

        'also save the location of the created item.
        ReDim Preserve originalLocations(origLocsCounter)
        originalLocations(origLocsCounter) = hsItemBackground.Location
        origLocsCounter = origLocsCounter + 1
    End Sub
#End Region
#Region "Clear History"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' After deleting, History_Resize rebuilds the now empty list, and bwd is then shown.
        If MsgBox("Are you sure that you want to delete Super Web browsing history?.", MsgBoxStyle.OkCancel, "Delete History") = MsgBoxResult.Ok Then
            TWBPHistory.DeleteHistory()
            History_Resize(Me, New System.EventArgs)
            bwd.Visible = True
        Else
        End If
    End Sub

#End Region
#Region "Window Events"
    Private Sub History_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MainApplication.PictureBox1.Visible = False
        MainApplication.Timer1.Stop()
    End Sub
    Private Sub Panel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        MainApplication.PictureBox1.Visible = False
    End Sub
    Public Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
    Private Sub History_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        MainApplication.drawElementBorder(e.Graphics, Me, True, True, False, True)
    End Sub
    Private Sub Link_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' sender is late bound, so Text is read from the clicked link label.
        Dim firstPart As String() = sender.Text.Split(" ")
        ' And binds tighter than Or, so text counts as an address if it has a dot and no spaces,
        ' or its first word holds ":/" or ":\": "example.com/page" and "C:\file.txt" open
        ' directly, while "how to cook" is searched.
        If sender.Text.Contains(".") And Not sender.Text.Contains(" ") And Not sender.Text.Contains(" .") And Not sender.Text.Contains(". ") Or firstPart(0).Contains(":/") Or firstPart(0).Contains(":\") Then
            'The text is probably a URL
            MainApplication.TabContainer.AddTab(sender.Text, True)
        Else
            ' Outside private mode the search term itself is recorded in history before the search
            ' opens.
            If Not UserSettings.privateMode Then
                Call TWBPHistory.AddHistoryItem(New TWBPHistoryItem(sender.Text, "Search term: " & sender.Text, TWBPHistory.returnTimeString))
            End If
            'The user entered in a search term!
            MainApplication.TabContainer.AddTab(searchAddress(sender.Text), True)
        End If
    End Sub
    ''' <summary>The chosen search engine's address for a search term; the address bar searches with it too.</summary>
    Public Shared Function searchAddress(ByVal term As String) As String
        ' Under Option Compare Text "GGL" also matches, and any unknown value falls through to
        ' Bing. UrlEncode turns "cats & dogs" into "cats+%26+dogs".
        If UserSettings.srchEngine = "ggl" Then
            Return "http://www.google.com/search?q=" & System.Net.WebUtility.UrlEncode(term)
        ElseIf UserSettings.srchEngine = "yho" Then
            Return "http://search.yahoo.com/search?p=" & System.Net.WebUtility.UrlEncode(term)
        ElseIf UserSettings.srchEngine = "ask" Then
            Return "http://www.ask.com/web?q=" & System.Net.WebUtility.UrlEncode(term)
        Else
            Return "http://www.bing.com/search?q=" & System.Net.WebUtility.UrlEncode(term)
        End If
    End Function
    Private Sub Panel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Only the row under the mouse, eyeCandyPanel, is highlighted. It is suppressed while
        ' initDone is False during a rebuild.
        If drawEyeCandy And initDone And sender Is eyeCandyPanel Then
            MainApplication.drawGradient(e.Graphics, sender, ColorTranslator.FromHtml(UserSettings.tabHex1), ColorTranslator.FromHtml(UserSettings.tabHex2))
            MainApplication.drawElementBorder(e.Graphics, sender, True, True, True, True)
        End If
    End Sub
    ''' <summary>
    ''' Refresh repaints this row at once; the row left earlier was already repainted by Panel_Out.
    ''' </summary>
    Private Sub Panel_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        drawEyeCandy = True
        eyeCandyPanel = sender
        sender.Refresh()

    End Sub
    ''' <summary>
    ''' eyeCandyPanel is left in place; clearing the flag alone stops Panel_Paint from highlighting.
    ''' </summary>
    Private Sub Panel_Out(ByVal sender As Object, ByVal e As System.EventArgs)
        drawEyeCandy = False
        sender.Refresh()
    End Sub
    ''' <summary>
    ''' Hovering a label forwards to its row, so moving from a row onto its label keeps the row
    ''' highlighted.
    ''' </summary>
    Private Sub DrawEyeCandyLabel_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Panel_Over(sender.Parent, New System.EventArgs)
    End Sub
    Private Sub DrawEyeCandyLabel_Out(ByVal sender As Object, ByVal e As System.EventArgs)
        Panel_Out(sender.Parent, New System.EventArgs)
    End Sub

#End Region
    ''' <summary>
    ''' Rebuilds the list the same way a resize does.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        History_Resize(Me, New System.EventArgs)
    End Sub
    Private Sub AlignItemTitleToRight(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The time and link labels are found by name, since BringToFront moves the title to the
        ' front of the panel's Controls order.
        sender.Location = New Point(sender.Parent.Width - sender.Width, sender.Parent.Controls.Item("itmTime").Location.Y)

        ' A link at x 100 that is 500 wide ends at 600, which is at least 543, so the title moves
        ' to x 605 and the row clips its overflow.
        If sender.Parent.Controls.Item("itmLink").Location.X + sender.Parent.Controls.Item("itmLink").Width >= sender.Location.X Then
            'the width of the title is too big! let's try to compress everything from the left to fit it in
            sender.Location = New Point(sender.Parent.Controls.Item("itmLink").Location.X + sender.Parent.Controls.Item("itmLink").Width + 5, sender.Location.Y)
        End If

    End Sub


#Region "Scroller"
    Private Sub calcScrollerSize()
        ' An empty history leaves no controls; Item(0) is the first header and Item(1) the first
        ' row.
        If Panel3.Controls.Count < 2 Then
            VScrollBar1.Value = 0
            VScrollBar1.Enabled = False
            Exit Sub
        End If
        ' The content height adds one header, one row and 21 px of margin: pixels 500, row 19 and
        ' header 25 give 565.
        scrollPixels = pixels + Panel3.Controls.Item(1).Height + Panel3.Controls.Item(0).Height + 15 + 6

        ' In that example scrolling turns on only when 546 is at least the control's height.
        If scrollPixels - Panel3.Controls.Item(1).Height < Me.Height Then
            VScrollBar1.Value = 0
            VScrollBar1.Enabled = False
        Else
            VScrollBar1.Enabled = True
            VScrollBar1.Minimum = 0
            VScrollBar1.Maximum = scrollPixels - Panel3.Height
            ' One page is a header, a row and 15 px; WinForms lets Value reach only Maximum minus
            ' LargeChange plus 1.
            VScrollBar1.LargeChange = Panel3.Controls.Item(1).Height + Panel3.Controls.Item(0).Height + 15
            VScrollBar1.SmallChange = 1
        End If
    End Sub
    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        ' Scroll events that arrive while a move is pending are dropped.
        If isScrolling = False Then
            isScrolling = True
            Dim newScrollHistoryThread As New Threading.Thread(AddressOf ScrollHistory)
            newScrollHistoryThread.Priority = Threading.ThreadPriority.Highest
            newScrollHistoryThread.Start()
        End If
    End Sub
    Private Sub ScrollHistory()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf ScrollHistory))
        Else
            If VScrollBar1.Value >= VScrollBar1.Minimum And VScrollBar1.Value <= VScrollBar1.Maximum Then
                ' SendToBack keeps sibling controls drawn over Panel3 where the two overlap after
                ' the move.
                Panel3.SendToBack()
                ' Top falls as Height grows by the same value, so the bottom edge stays at 50 plus
                ' origPanelHeight: at value 100, Top is -50.
                Panel3.Height = origPanelHeight + VScrollBar1.Value
                Panel3.Top = 50 - VScrollBar1.Value
                isScrolling = False
            End If
        End If
    End Sub
#End Region
    Private Sub History_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The panel's base height follows the scroll bar's, plus 8 px.
        origPanelHeight = VScrollBar1.Height + 8
        Panel3.Top = 0
        VScrollBar1.Value = 0
        Panel3.Height = origPanelHeight
        ' The synthetic scroll event runs ScrollHistory at value 0, which moves Panel3 to Top 50.
        VScrollBar1_Scroll(VScrollBar1, New ScrollEventArgs(ScrollEventType.First, 1)) 'Ugly code, but works
        ' Rows are rebuilt because their widths depend on Me.Width.
        RefreshItems()
    End Sub


    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
