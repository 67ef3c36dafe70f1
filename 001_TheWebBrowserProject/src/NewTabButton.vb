' The control works as a new-tab button. It paints itself with a two-colour gradient built from
' hex strings in user settings, uses the hover pair while the pointer is over it, and goes back to
' the background pair when the pointer leaves. The two colour fields are the state that the hover
' handlers and the Paint handler share, and Refresh makes Paint redraw with whichever pair is
' current. A click on the control or on either inner panel adds a tab through
' MainApplication.TabContainer: the private-mode page when privateMode is set, otherwise the
' "loading" address.
Option Compare Text

Public Class NewTabButton

    ''' <summary>
    ''' Bookmarks instance whose list PictureBox1_Click refreshes after it opens the new-tab page.
    ''' </summary>
    Private brmrks As New Bookmarks
    ''' <summary>
    ''' True while the pointer is over the control. Enter sets it after the repaint, and leave
    ''' clears it before the repaint.
    ''' </summary>
    Public hasEntered As Boolean = False
    ''' <summary>
    ''' Starts with the background pair, so the first paint shows the idle look.
    ''' </summary>
    Dim topColourToApply As Color = ColorTranslator.FromHtml(UserSettings.bgTabHex1)
    Dim bottomColourToApply As Color = ColorTranslator.FromHtml(UserSettings.bgTabHex2)

    Public Sub NewTabButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter


        ' Switches to the hover pair; Refresh repaints at once so the change is visible straight
        ' away.
        topColourToApply = ColorTranslator.FromHtml(UserSettings.tabHex1)
        bottomColourToApply = ColorTranslator.FromHtml(UserSettings.tabHex2)
        Me.Refresh()
        hasEntered = True


    End Sub

    Public Sub NewTabButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        hasEntered = False
        ' Skips any failing statement, so an unreadable hex string leaves that colour at its
        ' previous value instead of raising.
        On Error Resume Next

        topColourToApply = ColorTranslator.FromHtml(UserSettings.bgTabHex1)
        bottomColourToApply = ColorTranslator.FromHtml(UserSettings.bgTabHex2)
        Me.Refresh()

    End Sub

    Public Sub NewTabButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If UserSettings.privateMode = True Then
            ' The page sits beside the Documents folder, not inside it: for a Documents path of
            ' C:\Home\Documents the tab opens C:\Home/Super Web/private_mode_browsing.html.
            MainApplication.TabContainer.AddTab(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "/Super Web/private_mode_browsing.html", True)
        Else
            MainApplication.TabContainer.AddTab("loading", True)
        End If
    End Sub

    Private Sub NewTabButton_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The DesignMode check keeps the designer from calling into MainApplication while the
        ' control is edited.
        If Not Me.DesignMode Then MainApplication.drawGradient(e.Graphics, Me, topColourToApply, bottomColourToApply)
    End Sub

    Private Sub NewTabButton_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As System.EventArgs)
        If UserSettings.privateMode = True Then
            MainApplication.TabContainer.AddTab(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "/Super Web/private_mode_browsing.html", True)
        Else
            ' Unlike the other click handlers, the non-private branch here opens new_tab.html and
            ' then refreshes the bookmark list.
            MainApplication.TabContainer.AddTab(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "/Super Web/new_tab.html", True)
            brmrks.updateBookmarkList()
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As System.EventArgs)


        topColourToApply = ColorTranslator.FromHtml(UserSettings.tabHex1)
        bottomColourToApply = ColorTranslator.FromHtml(UserSettings.tabHex2)
        Me.Refresh()
        hasEntered = True


    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As System.EventArgs)
        hasEntered = False
        On Error Resume Next

        topColourToApply = ColorTranslator.FromHtml(UserSettings.bgTabHex1)
        bottomColourToApply = ColorTranslator.FromHtml(UserSettings.bgTabHex2)
        Me.Refresh()


    End Sub

    Private Sub RightBorder_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Same choice as NewTabButton_Click, so a click on the panel acts like a click on the button.
    ''' </summary>
    Private Sub Panel2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseClick
        If UserSettings.privateMode = True Then
            MainApplication.TabContainer.AddTab(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "/Super Web/private_mode_browsing.html", True)
        Else
            MainApplication.TabContainer.AddTab("loading", True)
        End If
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Same tab choice as the other click handlers.
    ''' </summary>
    Private Sub Panel1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseClick
        If UserSettings.privateMode = True Then
            MainApplication.TabContainer.AddTab(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "/Super Web/private_mode_browsing.html", True)
        Else
            MainApplication.TabContainer.AddTab("loading", True)
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Each repaint of the left border sets all four borders to bgHex1, so the frame follows the
    ''' current setting.
    ''' </summary>
    Private Sub LeftBorder_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles LeftBorder.Paint
        Me.BottomBorder.BackColor = ColorTranslator.FromHtml(UserSettings.bgHex1)
        Me.TopBorder.BackColor = ColorTranslator.FromHtml(UserSettings.bgHex1)
        Me.LeftBorder.BackColor = ColorTranslator.FromHtml(UserSettings.bgHex1)
        Me.RightBorder.BackColor = ColorTranslator.FromHtml(UserSettings.bgHex1)
    End Sub

    Private Sub RightBorder_Paint_1(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles RightBorder.Paint

    End Sub
End Class
