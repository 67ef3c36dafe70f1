Imports Awesomium.Windows.Forms
Imports Microsoft.Win32

Partial Public Class BrowserApplication
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Private, unlike the other fields, so only this class can reach the page view. WithEvents
    ''' lets Handles clauses bind to its events, and assigning a new control here moves those
    ''' handlers to it.
    ''' </summary>
    Private WithEvents WebControl As Awesomium.Windows.Forms.WebControl
End Class
