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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.WaterMarkTextBox1 = New The_Web_Browser_Project.garveRix.WaterMarkTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.mes = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.url = New System.Windows.Forms.Label()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.StatusText1 = New The_Web_Browser_Project.statusText()
        Me.WebControl = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GooglePlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperWebStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutZaltaliaSuperWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToHomePageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetThisPageAsHomePageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveWebpageAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenHTMLFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteSpecialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopSitesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompatiabilityModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskManagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearRecentlyClosedTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetSuperWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperWebHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportAProblemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForceUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Panel3.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Panel3.Controls.Add(Me.WaterMarkTextBox1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(6, 6, 2, 4)
        Me.Panel3.Size = New System.Drawing.Size(800, 34)
        Me.Panel3.TabIndex = 0
        '
        'WaterMarkTextBox1
        '
        Me.WaterMarkTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WaterMarkTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WaterMarkTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.WaterMarkTextBox1.Multiline = False
        Me.WaterMarkTextBox1.Name = "WaterMarkTextBox1"
        Me.WaterMarkTextBox1.TabIndex = 0
        Me.WaterMarkTextBox1.WaterMarkText = "Type a web address and press Enter"
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(50, 24)
        Me.ToolStrip1.TabIndex = 2
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Text = "Menu"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 32)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(214, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 24)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Next"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(282, 7)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Match case"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(380, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(734, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Close"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.LinkLabel9)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.mes)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(800, 32)
        Me.Panel2.TabIndex = 2
        Me.Panel2.Visible = False
        '
        'mes
        '
        Me.mes.AutoSize = True
        Me.mes.BackColor = System.Drawing.Color.Transparent
        Me.mes.Location = New System.Drawing.Point(8, 9)
        Me.mes.Name = "mes"
        Me.mes.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(400, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 24)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Update now"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(496, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Later"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel9.Location = New System.Drawing.Point(566, 9)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.TabIndex = 3
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "What's new"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Silver
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Location = New System.Drawing.Point(776, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.TabIndex = 4
        Me.PictureBox7.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox9)
        Me.Panel4.Controls.Add(Me.LinkLabel10)
        Me.Panel4.Controls.Add(Me.url)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(800, 32)
        Me.Panel4.TabIndex = 3
        Me.Panel4.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.BackColor = System.Drawing.Color.Silver
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Location = New System.Drawing.Point(776, 8)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.TabIndex = 4
        Me.PictureBox9.TabStop = False
        '
        'url
        '
        Me.url.AutoSize = True
        Me.url.BackColor = System.Drawing.Color.Transparent
        Me.url.Location = New System.Drawing.Point(8, 9)
        Me.url.Name = "url"
        Me.url.TabIndex = 0
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel10.Location = New System.Drawing.Point(500, 9)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.TabIndex = 1
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Always allow pop-ups"
        '
        'StatusText1
        '
        Me.StatusText1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusText1.Name = "StatusText1"
        Me.StatusText1.Size = New System.Drawing.Size(800, 20)
        Me.StatusText1.TabIndex = 4
        '
        'WebControl
        '
        Me.WebControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControl.Name = "WebControl"
        Me.WebControl.NavigationInfo = Awesomium.Core.NavigationInfo.Normal
        Me.WebControl.TabIndex = 5
        Me.WebControl.ViewType = Awesomium.Core.WebViewType.Window
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.Filter = "Web page|*.html;*.htm"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HistoryToolStripMenuItem, Me.FindToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PageToolStripMenuItem, Me.ZoomToolStripMenuItem, Me.FacebookToolStripMenuItem, Me.GooglePlusToolStripMenuItem, Me.TwitterToolStripMenuItem, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolsToolStripMenuItem, Me.ThemesToolStripMenuItem, Me.SuperWebStoreToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AboutZaltaliaSuperWebToolStripMenuItem, Me.ToolStripSeparator8, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoToHomePageToolStripMenuItem, Me.SetThisPageAsHomePageToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.Text = "Find on this page"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PageToolStripMenuItem
        '
        Me.PageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveWebpageAsToolStripMenuItem, Me.OpenHTMLFileToolStripMenuItem, Me.PasteSpecialToolStripMenuItem})
        Me.PageToolStripMenuItem.Name = "PageToolStripMenuItem"
        Me.PageToolStripMenuItem.Text = "Page"
        '
        'ZoomToolStripMenuItem
        '
        Me.ZoomToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.CustomToolStripMenuItem})
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ZoomToolStripMenuItem.Text = "Zoom"
        '
        'FacebookToolStripMenuItem
        '
        Me.FacebookToolStripMenuItem.Name = "FacebookToolStripMenuItem"
        Me.FacebookToolStripMenuItem.Tag = "fb"
        Me.FacebookToolStripMenuItem.Text = "Share on Facebook"
        '
        'GooglePlusToolStripMenuItem
        '
        Me.GooglePlusToolStripMenuItem.Name = "GooglePlusToolStripMenuItem"
        Me.GooglePlusToolStripMenuItem.Tag = "g"
        Me.GooglePlusToolStripMenuItem.Text = "Share on Google Plus"
        '
        'TwitterToolStripMenuItem
        '
        Me.TwitterToolStripMenuItem.Name = "TwitterToolStripMenuItem"
        Me.TwitterToolStripMenuItem.Tag = "tweet"
        Me.TwitterToolStripMenuItem.Text = "Tweet this page"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Tag = "fbw"
        Me.ToolStripMenuItem10.Text = "Post on my Facebook wall"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Tag = "tweets"
        Me.ToolStripMenuItem11.Text = "Tweet the selected text"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Tag = "sheet"
        Me.ToolStripMenuItem12.Text = "Write a tweet"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopSitesToolStripMenuItem, Me.ToolStripMenuItem27, Me.CompatiabilityModeToolStripMenuItem, Me.TaskManagerToolStripMenuItem1, Me.MiniBrowserToolStripMenuItem, Me.FullScreenToolStripMenuItem, Me.ClearRecentlyClosedTabsToolStripMenuItem, Me.ResetSuperWebToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ThemesToolStripMenuItem
        '
        Me.ThemesToolStripMenuItem.Name = "ThemesToolStripMenuItem"
        Me.ThemesToolStripMenuItem.Text = "Themes"
        '
        'SuperWebStoreToolStripMenuItem
        '
        Me.SuperWebStoreToolStripMenuItem.Name = "SuperWebStoreToolStripMenuItem"
        Me.SuperWebStoreToolStripMenuItem.Text = "Super Web Store"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutZaltaliaSuperWebToolStripMenuItem
        '
        Me.AboutZaltaliaSuperWebToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuperWebHelpToolStripMenuItem, Me.FeedbackToolStripMenuItem, Me.ReportAProblemToolStripMenuItem, Me.UpdatesToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.ForceUpdateToolStripMenuItem})
        Me.AboutZaltaliaSuperWebToolStripMenuItem.Name = "AboutZaltaliaSuperWebToolStripMenuItem"
        Me.AboutZaltaliaSuperWebToolStripMenuItem.Text = "About Zaltalia Super Web"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'GoToHomePageToolStripMenuItem
        '
        Me.GoToHomePageToolStripMenuItem.Name = "GoToHomePageToolStripMenuItem"
        Me.GoToHomePageToolStripMenuItem.Text = "Go to home page"
        '
        'SetThisPageAsHomePageToolStripMenuItem
        '
        Me.SetThisPageAsHomePageToolStripMenuItem.Name = "SetThisPageAsHomePageToolStripMenuItem"
        Me.SetThisPageAsHomePageToolStripMenuItem.Text = "Set this page as home page"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Reload"
        '
        'SaveWebpageAsToolStripMenuItem
        '
        Me.SaveWebpageAsToolStripMenuItem.Name = "SaveWebpageAsToolStripMenuItem"
        Me.SaveWebpageAsToolStripMenuItem.Text = "Save page as"
        '
        'OpenHTMLFileToolStripMenuItem
        '
        Me.OpenHTMLFileToolStripMenuItem.Name = "OpenHTMLFileToolStripMenuItem"
        Me.OpenHTMLFileToolStripMenuItem.Text = "Open HTML file"
        '
        'PasteSpecialToolStripMenuItem
        '
        Me.PasteSpecialToolStripMenuItem.Name = "PasteSpecialToolStripMenuItem"
        Me.PasteSpecialToolStripMenuItem.Text = "Paste and go"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Text = "100%"
        '
        'CustomToolStripMenuItem
        '
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Text = "Custom"
        '
        'TopSitesToolStripMenuItem
        '
        Me.TopSitesToolStripMenuItem.Name = "TopSitesToolStripMenuItem"
        Me.TopSitesToolStripMenuItem.Text = "Top Sites"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Text = "Translate this page"
        '
        'CompatiabilityModeToolStripMenuItem
        '
        Me.CompatiabilityModeToolStripMenuItem.Name = "CompatiabilityModeToolStripMenuItem"
        Me.CompatiabilityModeToolStripMenuItem.Text = "Compatibility mode"
        '
        'TaskManagerToolStripMenuItem1
        '
        Me.TaskManagerToolStripMenuItem1.Name = "TaskManagerToolStripMenuItem1"
        Me.TaskManagerToolStripMenuItem1.Text = "Task manager"
        '
        'MiniBrowserToolStripMenuItem
        '
        Me.MiniBrowserToolStripMenuItem.Name = "MiniBrowserToolStripMenuItem"
        Me.MiniBrowserToolStripMenuItem.Text = "Mini browser"
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.Text = "Full screen"
        '
        'ClearRecentlyClosedTabsToolStripMenuItem
        '
        Me.ClearRecentlyClosedTabsToolStripMenuItem.Name = "ClearRecentlyClosedTabsToolStripMenuItem"
        Me.ClearRecentlyClosedTabsToolStripMenuItem.Text = "Clear recently closed tabs"
        '
        'ResetSuperWebToolStripMenuItem
        '
        Me.ResetSuperWebToolStripMenuItem.Name = "ResetSuperWebToolStripMenuItem"
        Me.ResetSuperWebToolStripMenuItem.Text = "Reset Super Web"
        '
        'SuperWebHelpToolStripMenuItem
        '
        Me.SuperWebHelpToolStripMenuItem.Name = "SuperWebHelpToolStripMenuItem"
        Me.SuperWebHelpToolStripMenuItem.Text = "Super Web help"
        '
        'FeedbackToolStripMenuItem
        '
        Me.FeedbackToolStripMenuItem.Name = "FeedbackToolStripMenuItem"
        Me.FeedbackToolStripMenuItem.Text = "Feedback"
        '
        'ReportAProblemToolStripMenuItem
        '
        Me.ReportAProblemToolStripMenuItem.Name = "ReportAProblemToolStripMenuItem"
        Me.ReportAProblemToolStripMenuItem.Text = "Report a problem"
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Text = "What's new"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'ForceUpdateToolStripMenuItem
        '
        Me.ForceUpdateToolStripMenuItem.Name = "ForceUpdateToolStripMenuItem"
        Me.ForceUpdateToolStripMenuItem.Text = "Force update"
        '
        'BrowserApplication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.WebControl)
        Me.Controls.Add(Me.StatusText1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "BrowserApplication"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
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
