Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Imports System.ComponentModel
Imports System.Drawing
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BrowserApplication
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws.
        ' Without it, the base control's handle and children could be left undisposed.
        Try
            ' When disposing is False, the call comes from finalization, so managed objects are
            ' left alone. AndAlso skips the call when components is Nothing, which happens when no
            ' container component was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Handles clauses can bind only to fields declared WithEvents. Turning any of these into plain
    ''' fields breaks every Handles clause that names them. Assigning a new instance moves the bound
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents WaterMarkTextBox1 As The_Web_Browser_Project.garveRix.WaterMarkTextBox
    Friend WithEvents AutocompleteMenu1 As AutocompleteMenuNS.AutocompleteMenu
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TwbpButton7 As The_Web_Browser_Project.TWBPButton
    Friend WithEvents TwbpButton6 As The_Web_Browser_Project.TWBPButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewTaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CookiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveWebpageAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenHTMLFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThemesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperWebStoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutZaltaliaSuperWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearRecentlyClosedTabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportAProblemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents StatusText1 As The_Web_Browser_Project.statusText
    Friend WithEvents ResetSuperWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteSpecialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MiniBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents url As System.Windows.Forms.Label
    Friend WithEvents mes As System.Windows.Forms.Label
    Friend WithEvents snow As System.Windows.Forms.Label
    Friend WithEvents SuperWebHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GoToHomePageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetThisPageAsHomePageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HelloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForceUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GooglePlusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskManagerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompatiabilityModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopSitesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    Private theBitmap As Bitmap
    ''' <summary>
    ''' Public fields are read and written directly from outside this class. Renaming one or
    ''' changing its type breaks those callers.
    ''' </summary>
    Public webtit As String
    Public weburl As String
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. The &amp; operator treats Nothing as
    ''' empty. Calling .Length, .Split or .Contains on the field throws NullReferenceException until
    ''' something has been assigned.
    ''' </summary>
    Public recentlyClosedTitles As String
    Public isInMotion As Boolean
    ''' <summary>
    ''' These fields use the older ContextMenu and MenuItem types, not the ContextMenuStrip and
    ''' ToolStripMenuItem types declared above. Items cannot be moved between the two kinds of menu.
    ''' Each MenuItem must be added to a ContextMenu.
    ''' </summary>
    Private linkImageHybrid As ContextMenu
    Private imageMenu As ContextMenu
    Private linkMenu As ContextMenu
    Private textMenu As ContextMenu
    Private selectionMenu As ContextMenu
    Private genericMenu As ContextMenu
    Private textBoxContextMenu As ContextMenu
    Private goBack As MenuItem
    Private goForward As MenuItem
    Private closeThisTab As MenuItem
    Private sharetweet As MenuItem
    Private sourceCode As MenuItem
    Private paste As MenuItem
    Private copyImage As MenuItem
    Private copyImageH As MenuItem
    Private currentURL As String
    Private inhighlightmode As Boolean
    Public allowPopups As Boolean
    Private mnuUndo As MenuItem
    Private mnuCut As MenuItem
    Private mnuCopy As MenuItem
    Private mnuPaste As MenuItem
    Private mnuPasteNav As MenuItem
    Private mnuSelectAll As MenuItem
    Private searchForThis As MenuItem
    ''' <summary>
    ''' This is False until set, like every Boolean field here. Logic that runs before setup must
    ''' expect False.
    ''' </summary>
    Private initDone As Boolean
    Private curURI As Uri
    Private hasBeenFocused As Boolean
    Private isHighlighting As Boolean
    ''' <summary>
    ''' An array declared without bounds is Nothing until assigned. Indexing it or reading .Length
    ''' before then throws.
    ''' </summary>
    Public Icons() As Image
    Private result As Uri
    Private buttonMode As String
    Public buttonModeRefresh As Boolean
    ''' <summary>
    ''' Like Icons, this is Nothing until it is assigned. A For Each over it or a .Length check
    ''' throws before then.
    ''' </summary>
    Public listOfBookmarks() As String
    Private refreshTooltip As ToolTip
    Public loadingIconStatusGoing As Boolean
    Private faviconDataTemp As String
    Private isWebPageLoaded As Boolean
    Private shouldTouchFavicon As Boolean
    Private faviconTemp As Icon
    Private consoleMessageTemp As String
    ''' <summary>
    ''' Color is a structure, so this starts as Color.Empty and never as Nothing. Test for it with
    ''' IsEmpty rather than Is Nothing.
    ''' </summary>
    Private consoleColourTemp As Color
    Private foundFaviconByLinkREL As Boolean
    Public updateButtonMouseOver As Boolean

    Private fileNameReversed As String
    Private fileName As String
    Private startString As String
    Private temporaryString As String
    Private theUrl As Uri
    Private hasUriMakingFailed As Boolean
    Private cachedURL As String
    Public recentlyClosedURLs As String
    Public Icons_Going() As Image
    Public historyString As String
    Private hasCachedURL As Boolean
    Public tpName As String
    Private gotDocTitle As Boolean
    Private imgList As ImageList
    ''' <summary>
    ''' Integer fields start at 0, so progress reads as 0 until the first update.
    ''' </summary>
    Private progressValue As Integer
    Public favsMenu As ContextMenu
    Public addThisPageOption As MenuItem
    Public editFavsOption As MenuItem
    Public associatedTab As Tab
    Public firstPlaceToGoTo As String
    Public mostCurrentURL As String
    ''' <summary>
    ''' Both names are Single, and both start at 0.
    ''' </summary>
    Private xs, ys As Single
    Private TryCreateUri As Uri
    Private statusText As String
    Private filledLinkURL As Boolean
    Private JSResultString As String
    Public skipMouseOnce As Boolean
    Private dropDownList As ListBox
    Private col As String
    Private bgTexture As Drawing2D.LinearGradientBrush
    ''' <summary>
    ''' Rectangle is a structure and starts as 0,0,0,0, which IsEmpty reports as True.
    ''' </summary>
    Private bgRect As Rectangle
    ''' <summary>
    ''' This keeps only the most recent popup-menu arguments. Each new event replaces the earlier
    ''' reference.
    ''' </summary>
    Private latestEventArgsData As Awesomium.Core.PopupMenuEventArgs
    Private isDropDownShown As Boolean
End Class
