''' <summary>
''' Opens a top site's address and, once it has loaded, draws the view into a picture for the open
''' TopSites window, raises gotPic and closes.
''' </summary>
Public Class TopSitesSave
    Public Event gotPic()

    Sub New(ByVal url As String)
        InitializeComponent()
        WebControl.Source = New Uri(BrowserApplication.returnAddress(url))
    End Sub

    Private Sub WebControl_LoadingFrameComplete(ByVal sender As Object, ByVal e As Awesomium.Core.FrameEventArgs) Handles WebControl.LoadingFrameComplete
        Dim pic As New Bitmap(WebControl.Width, WebControl.Height)
        WebControl.DrawToBitmap(pic, WebControl.ClientRectangle)
        TopSites.thePic = pic
        RaiseEvent gotPic()
        Close()
    End Sub
End Class
