' Stand-in for Awesomium.Core, the core of the Awesomium Chromium renderer, which is Windows-only
' native code and not to be had here. Only the types the browser uses, carrying only the members
' it reads.
Namespace Awesomium.Core

    Public Enum NavigationInfo
        None
        Normal
        Verbose
    End Enum

    Public Enum WebViewType
        Window
        Offscreen
    End Enum

    Public Class FrameEventArgs
        Inherits EventArgs
        Public Sub New(ByVal url As Uri)
            Me.Url = url
        End Sub
        Public ReadOnly Property Url As Uri
    End Class

    Public Class LoadingFrameEventArgs
        Inherits FrameEventArgs
        Public Sub New(ByVal url As Uri)
            MyBase.New(url)
        End Sub
    End Class

    Public Class LoadingFrameFailedEventArgs
        Inherits FrameEventArgs
        Public Sub New(ByVal url As Uri, ByVal errorDescription As String)
            MyBase.New(url)
            Me.ErrorDescription = errorDescription
        End Sub
        Public ReadOnly Property ErrorDescription As String
    End Class

    Public Class ShowCreatedWebViewEventArgs
        Inherits EventArgs
        Public Sub New(ByVal targetURL As Uri)
            Me.TargetURL = targetURL
        End Sub
        Public ReadOnly Property TargetURL As Uri
    End Class

    Public Class PopupMenuEventArgs
        Inherits EventArgs
    End Class
End Namespace
