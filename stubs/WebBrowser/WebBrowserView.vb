' Stand-in for the page view of System.Windows.Forms.WebBrowser: Mono builds that control without
' a browser engine, so there Navigate loads nothing and Url stays empty. This one is that control,
' keeping the address it was sent to as its Url; like it, it fetches nothing here. It is compiled
' into the browser for its compatibility-mode and translation windows.
Public Class WebBrowserView
    Inherits System.Windows.Forms.WebBrowser

    Public Shadows Property Url As Uri

    Public Shadows Sub Navigate(ByVal urlString As String)
        Url = New Uri(urlString)
    End Sub
End Class
