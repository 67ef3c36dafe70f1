''' <summary>
''' The user's choices, kept in My.Settings. The colours are HTML colours: a hex string such as
''' "#C0C0C0" or a colour name such as bgHex1's "Silver".
''' </summary>
Public Module UserSettings
    Public Property privateMode As Boolean
        Get
            Return My.Settings.privateMode
        End Get
        Set(ByVal value As Boolean)
            My.Settings.privateMode = value
        End Set
    End Property

    ''' <summary>"ggl", "yho" or "ask"; anything else searches with Bing.</summary>
    Public Property srchEngine As String
        Get
            Return My.Settings.srchEngine
        End Get
        Set(ByVal value As String)
            My.Settings.srchEngine = value
        End Set
    End Property

    Public Property tabHex1 As String
        Get
            Return My.Settings.tabHex1
        End Get
        Set(ByVal value As String)
            My.Settings.tabHex1 = value
        End Set
    End Property

    Public Property tabHex2 As String
        Get
            Return My.Settings.tabHex2
        End Get
        Set(ByVal value As String)
            My.Settings.tabHex2 = value
        End Set
    End Property

    Public Property bgTabHex1 As String
        Get
            Return My.Settings.bgTabHex1
        End Get
        Set(ByVal value As String)
            My.Settings.bgTabHex1 = value
        End Set
    End Property

    Public Property bgTabHex2 As String
        Get
            Return My.Settings.bgTabHex2
        End Get
        Set(ByVal value As String)
            My.Settings.bgTabHex2 = value
        End Set
    End Property

    Public Property bgHex1 As String
        Get
            Return My.Settings.bgHex1
        End Get
        Set(ByVal value As String)
            My.Settings.bgHex1 = value
        End Set
    End Property

    Public Property homePage As String
        Get
            Return My.Settings.homePage
        End Get
        Set(ByVal value As String)
            My.Settings.homePage = value
        End Set
    End Property

    ''' <summary>The address that serves the newest version number.</summary>
    Public Property updateURL As String
        Get
            Return My.Settings.updateURL
        End Get
        Set(ByVal value As String)
            My.Settings.updateURL = value
        End Set
    End Property
End Module
