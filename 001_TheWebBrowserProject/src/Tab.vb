''' <summary>
''' A tab's header in the TabContainer's strip: its title, and a close mark. Clicking it selects
''' its page; resting the pointer on it starts MainApplication's preview of that page.
''' </summary>
Public Class Tab
    Inherits UserControl

    Public tpName As String
    Public associatedInstance As Control
    ''' <summary>
    ''' TabContainer.AddTab sets this. Clicking, closing and painting all read it, so a Tab made any
    ''' other way needs it set before it is shown.
    ''' </summary>
    Friend container As TabContainer
    ''' <summary>
    ''' The label ends at x 152, before the close mark at 156, and both fit in the 180-pixel tab.
    ''' AutoEllipsis cuts long titles short.
    ''' </summary>
    Private WithEvents TitleLabel As New Label With {.AutoEllipsis = True, .BackColor = Color.Transparent, .Location = New Point(6, 7), .Size = New Size(146, 17)}
    Private WithEvents CloseMark As New Label With {.Text = "×", .BackColor = Color.Transparent, .Location = New Point(156, 5), .Size = New Size(18, 18), .Cursor = Cursors.Hand}

    Sub New()
        Size = New Size(180, 29)
        Controls.Add(TitleLabel)
        Controls.Add(CloseMark)
    End Sub

    Public Property TabTitle As String
        Get
            Return TitleLabel.Text
        End Get
        Set(ByVal value As String)
            TitleLabel.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The title label covers most of the tab and takes the clicks over it, so its Click is handled
    ''' here as well.
    ''' </summary>
    Private Sub Tab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click, TitleLabel.Click
        container.SelectTab(Me)
    End Sub

    Private Sub CloseMark_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseMark.Click
        container.CloseTab(Me)
    End Sub

    ''' <summary>
    ''' Timer1_Tick stops itself and shows a snapshot of previewTab's page under this tab. Leaving
    ''' before the tick stops the timer, so no preview appears.
    ''' </summary>
    Private Sub Tab_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, TitleLabel.MouseEnter
        MainApplication.previewTab = Me
        MainApplication.Timer1.Start()
    End Sub

    Private Sub Tab_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave, TitleLabel.MouseLeave
        MainApplication.Timer1.Stop()
    End Sub

    Private Sub Tab_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        If container.selectedTab Is Me Then
            MainApplication.drawGradient(e.Graphics, Me, ColorTranslator.FromHtml(UserSettings.tabHex1), ColorTranslator.FromHtml(UserSettings.tabHex2))
        Else
            MainApplication.drawGradient(e.Graphics, Me, ColorTranslator.FromHtml(UserSettings.bgTabHex1), ColorTranslator.FromHtml(UserSettings.bgTabHex2))
        End If
        ' The bottom edge gets no border line.
        MainApplication.drawElementBorder(e.Graphics, Me, True, True, True, False)
    End Sub
End Class
