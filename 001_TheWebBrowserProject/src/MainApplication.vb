Imports System.Drawing.Drawing2D

Public Class MainApplication
    ''' <summary>The page's selected text, for the "tweets" share.</summary>
    Public selectionText As String = ""
    ''' <summary>The tab whose page Timer1 shows in PictureBox1.</summary>
    Public previewTab As Tab

    Private Sub MainApplication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabContainer.AddTab("loading", True)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' A browser tab's preview is its page view.
        Dim page = previewTab.associatedInstance
        If TypeOf page Is BrowserApplication Then page = DirectCast(page, BrowserApplication).getGWBHook
        Dim snapshot As New Bitmap(page.Width, page.Height)
        page.DrawToBitmap(snapshot, page.ClientRectangle)
        PictureBox1.Image = snapshot
        PictureBox1.Location = New Point(previewTab.Left, TabContainer.Top + previewTab.Bottom)
        PictureBox1.Visible = True
        PictureBox1.BringToFront()
    End Sub

    ''' <summary>Fills the control with a vertical gradient from the top colour to the bottom one.</summary>
    Public Sub drawGradient(ByVal g As Graphics, ByVal control As Control, ByVal topColour As Color, ByVal bottomColour As Color)
        If control.Width = 0 Or control.Height = 0 Then Exit Sub
        Using brush As New LinearGradientBrush(control.ClientRectangle, topColour, bottomColour, LinearGradientMode.Vertical)
            g.FillRectangle(brush, control.ClientRectangle)
        End Using
    End Sub

    ''' <summary>Draws a one-pixel border in the theme's colour on the sides asked for.</summary>
    Public Sub drawElementBorder(ByVal g As Graphics, ByVal control As Control, ByVal left As Boolean, ByVal right As Boolean, ByVal top As Boolean, ByVal bottom As Boolean)
        Using pen As New Pen(ColorTranslator.FromHtml(UserSettings.bgHex1))
            If left Then g.DrawLine(pen, 0, 0, 0, control.Height - 1)
            If right Then g.DrawLine(pen, control.Width - 1, 0, control.Width - 1, control.Height - 1)
            If top Then g.DrawLine(pen, 0, 0, control.Width - 1, 0)
            If bottom Then g.DrawLine(pen, 0, control.Height - 1, control.Width - 1, control.Height - 1)
        End Using
    End Sub

    ''' <summary>
    ''' Shows a notice at the top of the window; it hides after timeout milliseconds, or stays
    ''' until dismissed when timeout is -1.
    ''' </summary>
    Public Sub notifyUser(ByVal message As String, ByVal icon As ToolTipIcon, ByVal title As String, ByVal image As Image, ByVal url As String, ByVal timeout As Integer)
        Label1.Text = (title & " " & message).Trim
        Panel1.Visible = True
        Timer2.Stop()
        If timeout > 0 Then
            Timer2.Interval = timeout
            Timer2.Start()
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click, Timer2.Tick
        Timer2.Stop()
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Rewrites the new tab page from the top-site files, with each site's thumbnail N.jpg where
    ''' there is one.
    ''' </summary>
    Public Sub resaveNewTabPage()
        Dim folder = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\Super Web\"
        Dim sites = My.Computer.FileSystem.ReadAllText(folder & "topSites.ini").Split(vbLf)
        Dim names = My.Computer.FileSystem.ReadAllText(folder & "topSites_names.ini").Split(vbLf)
        Dim page As New System.Text.StringBuilder("<html>" & vbCrLf & "<head><title>New Tab</title></head>" & vbCrLf & "<body>" & vbCrLf & "<h1>Top Sites</h1>" & vbCrLf)
        For i = 0 To sites.Length - 1
            Dim site = sites(i).Trim.Substring(2)
            If site <> "" Then
                Dim thumbnail = If(My.Computer.FileSystem.FileExists(folder & i & ".jpg"), "<img src=""" & i & ".jpg"" alt="""">", "")
                page.Append("<p><a href=""" & BrowserApplication.returnAddress(site) & """>" & thumbnail & Net.WebUtility.HtmlEncode(names(i).Trim.Substring(2)) & "</a></p>" & vbCrLf)
            End If
        Next
        My.Computer.FileSystem.WriteAllText(folder & "new_tab.html", page.Append("</body>" & vbCrLf & "</html>" & vbCrLf).ToString, False)
    End Sub
End Class
