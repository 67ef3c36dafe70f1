' Opens a social-network share page inside the embedded Awesomium WebControl. At load, the code in
' My.Settings.soc picks the site and page, and the page is filled from the stored page title and
' URL (curtit, cururl) or from MainApplication.selectionText. The menu items later switch to the
' other share pages. Every address goes through Navigate, which parses it into the TryCreateUri
' field before setting WebControl.Source. Frame-loading events show Label2 while a frame loads and
' hide it when loading ends.
Option Compare Text
Imports System.Windows.Forms
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.Security.Cryptography

Public Class social

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each If is tested on its own. Option Compare Text makes the matches case-insensitive, so
    ''' "FB" selects the same page as "fb". A value that matches none of the six codes leaves the
    ''' control without a page. Label2 starts hidden until the first frame starts loading.
    ''' </summary>
    Private Sub social_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Visible = False
        If My.Settings.soc = "fbw" Then
            ' Title and URL are URL-encoded so spaces and ampersands cannot break the query
            ' string; for example, a title "A & B" becomes "A+%26+B".
            Navigate("https://www.facebook.com/dialog/feed?_path=feed&app_id=YOUR_APP_ID&client_id=YOUR_APP_ID&redirect_uri=http://www.zaltalia.example%2Ffbpost_reply.php&display=popup&from_login=1&name=" + System.Net.WebUtility.UrlEncode(My.Settings.curtit) + "&link=" + System.Net.WebUtility.UrlEncode(My.Settings.cururl))
        End If
        If My.Settings.soc = "tweets" Then
            ' "tweets" shares the text selected in the main application, not the page title.
            Navigate("https://twitter.com/intent/tweet?text=" + System.Net.WebUtility.UrlEncode(MainApplication.selectionText))
        End If
        If My.Settings.soc = "fb" Then
            Navigate("https://www.facebook.com/sharer/sharer.php?u=" + System.Net.WebUtility.UrlEncode(My.Settings.cururl))
        End If
        If My.Settings.soc = "g" Then
            Navigate("https://plus.google.com/share?url=" + System.Net.WebUtility.UrlEncode(My.Settings.cururl))
        End If
        If My.Settings.soc = "tweet" Then
            Navigate("https://twitter.com/intent/tweet?text=" + System.Net.WebUtility.UrlEncode(My.Settings.curtit + " - " + My.Settings.cururl))
        End If
        If My.Settings.soc = "sheet" Then
            ' "sheet" opens the tweet composer with no text filled in.
            Navigate("https://twitter.com/intent/tweet?text=")
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        On Error Resume Next  '// ignore cases where no backpages exist
        WebControl.GoBack()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        On Error Resume Next  '// ignore cases where no forward pages exist
        WebControl.GoForward()
    End Sub

    ''' <summary>
    ''' Uri.TryCreate accepts relative or absolute text. If the text cannot be parsed, Source is
    ''' left unchanged and no error is raised.
    ''' </summary>
    Public Sub Navigate(ByVal Address As String)

        If Uri.TryCreate(Address, UriKind.RelativeOrAbsolute, TryCreateUri) Then

            WebControl.Source = TryCreateUri

        End If

    End Sub

    Dim TryCreateUri As Uri
    Private Sub WebControl_LoadingFrame(ByVal sender As System.Object, ByVal e As LoadingFrameEventArgs) Handles WebControl.LoadingFrame
        Label2.Visible = True
    End Sub
    Private Sub WebControl_LoadingFrameComplete(ByVal sender As System.Object, ByVal e As FrameEventArgs) Handles WebControl.LoadingFrameComplete
        Label2.Visible = False
    End Sub
    ''' <summary>
    ''' A failed load also hides Label2, so it is not left showing after an error.
    ''' </summary>
    Private Sub WebControl_LoadingFrameFailed(ByVal sender As System.Object, ByVal e As LoadingFrameFailedEventArgs) Handles WebControl.LoadingFrameFailed
        Label2.Visible = False
    End Sub
    Private Sub WebControl_ShowCreatedWebView(ByVal sender As System.Object, ByVal e As ShowCreatedWebViewEventArgs) Handles WebControl.ShowCreatedWebView

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(sender As Object, e As EventArgs) Handles ToolStripSplitButton1.ButtonClick

    End Sub

    ''' <summary>
    ''' The menu handlers build the same URLs as the "fb", "g" and "tweet" codes in social_Load, so
    ''' the user can change sites after the form opens.
    ''' </summary>
    Private Sub FacebookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacebookToolStripMenuItem.Click
        Navigate("https://www.facebook.com/sharer/sharer.php?u=" + System.Net.WebUtility.UrlEncode(My.Settings.cururl))
    End Sub

    Private Sub GooglePlusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GooglePlusToolStripMenuItem.Click
        Navigate("https://plus.google.com/share?url=" + System.Net.WebUtility.UrlEncode(My.Settings.cururl))
    End Sub

    Private Sub TwitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TwitterToolStripMenuItem.Click
        Navigate("https://twitter.com/intent/tweet?text=" + System.Net.WebUtility.UrlEncode(My.Settings.curtit + " - " + My.Settings.cururl))
    End Sub
End Class
