''' <summary>
''' The tab strip, with a NewTabButton at its end, and the page area. Every page is docked in the
''' page area, and only the selected tab's page is visible.
''' </summary>
Public Class TabContainer
    Inherits UserControl

    Public TabCollection As New List(Of Tab)
    Public selectedTab As Tab
    Private Strip As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 31, .WrapContents = False, .Padding = New Padding(2, 2, 0, 0)}
    Private Pages As New Panel With {.Dock = DockStyle.Fill}

    Sub New()
        Controls.Add(Pages)
        Controls.Add(Strip)
        Strip.Controls.Add(New NewTabButton)
    End Sub

    ''' <summary>Opens a browser tab on the address; "loading" is the new tab page.</summary>
    Public Sub AddTab(ByVal address As String, ByVal selectIt As Boolean)
        AddTab(New BrowserApplication With {.firstPlaceToGoTo = address, .tpName = "BrowserApplication"}, selectIt).TabTitle = address
    End Sub

    ''' <summary>Opens a tab on a page such as History; the page's tpName names its kind.</summary>
    Public Function AddTab(ByVal page As Control, ByVal selectIt As Boolean) As Tab
        Dim newTab As New Tab With {.container = Me, .associatedInstance = page, .tpName = CObj(page).tpName, .TabTitle = CObj(page).tpName}
        CObj(page).associatedTab = newTab
        TabCollection.Add(newTab)
        page.Dock = DockStyle.Fill
        Pages.Controls.Add(page)
        Strip.Controls.Add(newTab)
        Strip.Controls.SetChildIndex(newTab, Strip.Controls.Count - 2)
        If selectIt Or selectedTab Is Nothing Then SelectTab(newTab) Else page.Visible = False
        Return newTab
    End Function

    Public Sub SelectTab(ByVal tab As Tab)
        selectedTab = tab
        For Each other In TabCollection
            other.associatedInstance.Visible = other Is tab
        Next
        Strip.Refresh()
    End Sub

    ''' <summary>
    ''' Closes the tab and its page, and adds a closed browser page's address and title to the
    ''' recently closed lists of every open browser page.
    ''' </summary>
    Public Sub CloseTab(ByVal tab As Tab)
        TabCollection.Remove(tab)
        If tab.tpName = "BrowserApplication" Then
            Dim closed = DirectCast(tab.associatedInstance, BrowserApplication)
            For Each open In TabCollection.Where(Function(t) t.tpName = "BrowserApplication").Select(Function(t) DirectCast(t.associatedInstance, BrowserApplication))
                open.recentlyClosedURLs &= closed.weburl & "|"
                open.recentlyClosedTitles &= closed.webtit & "|"
            Next
        End If
        tab.associatedInstance.Dispose()
        tab.Dispose()
        If selectedTab Is tab And TabCollection.Count > 0 Then SelectTab(TabCollection.Last)
    End Sub
End Class
