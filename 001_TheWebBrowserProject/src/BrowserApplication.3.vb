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
        If address = "loading" Then address = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\new_tab.html"
        If address.Contains("://") Or address.StartsWith("file:") Then Return address
        If IO.Path.IsPathRooted(address) Then Return New Uri(IO.Path.GetFullPath(address.Replace("\", IO.Path.DirectorySeparatorChar))).ToString
        Return "http://" & address
    End Function

    ''' <summary>An address that does not parse leaves the page as it is and says so.</summary>
    Public Sub Navigate(ByVal address As String)
        hasUriMakingFailed = Not Uri.TryCreate(returnAddress(address), UriKind.Absolute, TryCreateUri)
        If hasUriMakingFailed Then
            StatusText1.Text = "Super Web could not open " & address
        Else
            WebControl.Source = TryCreateUri
        End If
    End Sub

    Private Sub BrowserApplication_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Navigate(firstPlaceToGoTo)
    End Sub

    Private Sub WaterMarkTextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles WaterMarkTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Navigate(WaterMarkTextBox1.Text)
        End If
    End Sub

    Private Sub WebControl_LoadingFrame(ByVal sender As Object, ByVal e As LoadingFrameEventArgs) Handles WebControl.LoadingFrame
        StatusText1.Text = "Loading " & e.Url.ToString
    End Sub

    Private Sub WebControl_LoadingFrameComplete(ByVal sender As Object, ByVal e As FrameEventArgs) Handles WebControl.LoadingFrameComplete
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
        StatusText1.Text = "Super Web could not open " & e.Url.ToString
    End Sub
End Class
